<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmQuote
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmQuote))
        Me.lblQuote = New System.Windows.Forms.Label()
        Me.cmsMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.OnTop = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmsFreze = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmsCopy = New System.Windows.Forms.ToolStripMenuItem()
        Me.Quit = New System.Windows.Forms.ToolStripMenuItem()
        Me.tmrChange = New System.Windows.Forms.Timer(Me.components)
        Me.cmsMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblQuote
        '
        Me.lblQuote.BackColor = System.Drawing.Color.Transparent
        Me.lblQuote.ContextMenuStrip = Me.cmsMenu
        Me.lblQuote.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblQuote.Font = New System.Drawing.Font("Bookman Old Style", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQuote.Location = New System.Drawing.Point(0, 0)
        Me.lblQuote.Name = "lblQuote"
        Me.lblQuote.Size = New System.Drawing.Size(1020, 40)
        Me.lblQuote.TabIndex = 0
        Me.lblQuote.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmsMenu
        '
        Me.cmsMenu.BackgroundImage = My.Resources.Resources.BAR
        Me.cmsMenu.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmsMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OnTop, Me.cmsFreze, Me.cmsCopy, Me.Quit})
        Me.cmsMenu.Name = "cmsMenu"
        Me.cmsMenu.Size = New System.Drawing.Size(152, 92)
        Me.cmsMenu.Text = "Random Quote"
        '
        'OnTop
        '
        Me.OnTop.Image = My.Resources.Resources.update
        Me.OnTop.Name = "OnTop"
        Me.OnTop.Size = New System.Drawing.Size(151, 22)
        Me.OnTop.Text = "Toggle to Top"
        Me.OnTop.ToolTipText = "Brings Quote Bar on top."
        '
        'cmsFreze
        '
        Me.cmsFreze.Image = My.Resources.Resources.dialog_warning
        Me.cmsFreze.Name = "cmsFreze"
        Me.cmsFreze.Size = New System.Drawing.Size(151, 22)
        Me.cmsFreze.Text = "Freeze"
        Me.cmsFreze.ToolTipText = "Don't Change the Quote"
        '
        'cmsCopy
        '
        Me.cmsCopy.Image = My.Resources.Resources.clipboard_16
        Me.cmsCopy.Name = "cmsCopy"
        Me.cmsCopy.Size = New System.Drawing.Size(151, 22)
        Me.cmsCopy.Text = "Copy Quote"
        Me.cmsCopy.ToolTipText = "Copy the Quote to Clipboard."
        '
        'Quit
        '
        Me.Quit.Image = My.Resources.Resources.block
        Me.Quit.Name = "Quit"
        Me.Quit.Size = New System.Drawing.Size(151, 22)
        Me.Quit.Text = "Exit"
        Me.Quit.ToolTipText = "Quit Quote Bar"
        '
        'tmrChange
        '
        Me.tmrChange.Interval = 10000
        '
        'frmQuote
        '
        Me.AccessibleRole = System.Windows.Forms.AccessibleRole.Cursor
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoValidate = System.Windows.Forms.AutoValidate.Disable
        Me.BackgroundImage = My.Resources.Resources.BAR
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1020, 40)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblQuote)
        Me.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmQuote"
        Me.Opacity = 0.25R
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Quote"
        Me.cmsMenu.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents lblQuote As System.Windows.Forms.Label
    Private WithEvents cmsMenu As System.Windows.Forms.ContextMenuStrip
    Private WithEvents Quit As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents tmrChange As System.Windows.Forms.Timer
    Private WithEvents OnTop As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents cmsFreze As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents cmsCopy As System.Windows.Forms.ToolStripMenuItem
End Class
