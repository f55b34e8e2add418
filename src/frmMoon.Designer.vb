<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMoon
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
        Me.myImg = New System.Windows.Forms.PictureBox()
        CType(Me.myImg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'myImg
        '
        Me.myImg.BackColor = System.Drawing.Color.Black
        Me.myImg.Location = New System.Drawing.Point(0, 0)
        Me.myImg.Name = "myImg"
        Me.myImg.Size = New System.Drawing.Size(100, 100)
        Me.myImg.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.myImg.TabIndex = 1
        Me.myImg.TabStop = False
        '
        'frmMoon
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(99, 99)
        Me.Controls.Add(Me.myImg)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMoon"
        Me.Opacity = 0.25R
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Moon State"
        CType(Me.myImg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents myImg As System.Windows.Forms.PictureBox
End Class
