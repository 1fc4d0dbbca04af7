<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class StartUpScreen
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    'Required by the Windows Form Designer
    Friend WithEvents ProductLabel As System.Windows.Forms.Label

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'THIS PROCEDURE MUST BE MODIFIED USING THE FORM DESIGNER.
    'DO NOT MODIFY ITS CONTENT USING THE CODE EDITOR.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.ProductLabel = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'ProductLabel
        '
        Me.ProductLabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ProductLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold)
        Me.ProductLabel.Name = "ProductLabel"
        Me.ProductLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'StartUpScreen
        '
        Me.ClientSize = New System.Drawing.Size(360, 160)
        Me.Controls.Add(Me.ProductLabel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "StartUpScreen"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)

    End Sub

End Class
