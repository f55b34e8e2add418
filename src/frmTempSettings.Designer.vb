<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTempSettings
    Inherits System.Windows.Forms.Form

    'Form (derived from Form) overrides Dispose to clean up the component list.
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
        Me.FirstAppearence = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'FirstAppearence
        '
        Me.FirstAppearence.Location = New System.Drawing.Point(1, 3)
        Me.FirstAppearence.Name = "FirstAppearence"
        Me.FirstAppearence.Size = New System.Drawing.Size(100, 20)
        Me.FirstAppearence.TabIndex = 0
        Me.FirstAppearence.Text = "0"
        '
        'frmTempSettings
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(120, 64)
        Me.Controls.Add(Me.FirstAppearence)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTempSettings"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "TEMP"
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents FirstAppearence As System.Windows.Forms.TextBox
End Class
