Partial Public Class About
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    'Required by the Windows Form Designer
    Friend WithEvents VersionLabel As System.Windows.Forms.Label
    Friend WithEvents ButtonOK As System.Windows.Forms.Button
    Friend WithEvents ProductNameLabel As System.Windows.Forms.Label
    Friend WithEvents CompanyLabel As System.Windows.Forms.Label
    Friend WithEvents LicenseFileTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CopyrightTitleLabel As System.Windows.Forms.Label
    Friend WithEvents VersionTitleLabel As System.Windows.Forms.Label
    Friend WithEvents linkHelpURL As System.Windows.Forms.LinkLabel
    Friend WithEvents hlpLabel As System.Windows.Forms.Label
    Friend WithEvents LicenseFileTextLabel As System.Windows.Forms.Label

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'THIS PROCEDURE MUST BE MODIFIED USING THE FORM DESIGNER.
    'DO NOT MODIFY ITS CONTENT USING THE CODE EDITOR.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(About))
        Me.CopyrightTitleLabel = New System.Windows.Forms.Label()
        Me.CompanyLabel = New System.Windows.Forms.Label()
        Me.ProductNameLabel = New System.Windows.Forms.Label()
        Me.VersionTitleLabel = New System.Windows.Forms.Label()
        Me.VersionLabel = New System.Windows.Forms.Label()
        Me.ButtonOK = New System.Windows.Forms.Button()
        Me.LicenseFileTextBox = New System.Windows.Forms.TextBox()
        Me.LicenseFileTextLabel = New System.Windows.Forms.Label()
        Me.linkHelpURL = New System.Windows.Forms.LinkLabel()
        Me.hlpLabel = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'CopyrightTitleLabel
        '
        resources.ApplyResources(Me.CopyrightTitleLabel, "CopyrightTitleLabel")
        Me.CopyrightTitleLabel.Name = "CopyrightTitleLabel"
        '
        'CompanyLabel
        '
        resources.ApplyResources(Me.CompanyLabel, "CompanyLabel")
        Me.CompanyLabel.Name = "CompanyLabel"
        '
        'ProductNameLabel
        '
        resources.ApplyResources(Me.ProductNameLabel, "ProductNameLabel")
        Me.ProductNameLabel.Name = "ProductNameLabel"
        '
        'VersionTitleLabel
        '
        resources.ApplyResources(Me.VersionTitleLabel, "VersionTitleLabel")
        Me.VersionTitleLabel.Name = "VersionTitleLabel"
        '
        'VersionLabel
        '
        resources.ApplyResources(Me.VersionLabel, "VersionLabel")
        Me.VersionLabel.Name = "VersionLabel"
        '
        'ButtonOK
        '
        resources.ApplyResources(Me.ButtonOK, "ButtonOK")
        Me.ButtonOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.ButtonOK.Name = "ButtonOK"
        '
        'LicenseFileTextBox
        '
        resources.ApplyResources(Me.LicenseFileTextBox, "LicenseFileTextBox")
        Me.LicenseFileTextBox.Name = "LicenseFileTextBox"
        Me.LicenseFileTextBox.ReadOnly = True
        '
        'LicenseFileTextLabel
        '
        resources.ApplyResources(Me.LicenseFileTextLabel, "LicenseFileTextLabel")
        Me.LicenseFileTextLabel.Name = "LicenseFileTextLabel"
        '
        'linkHelpURL
        '
        resources.ApplyResources(Me.linkHelpURL, "linkHelpURL")
        Me.linkHelpURL.Name = "linkHelpURL"
        Me.linkHelpURL.TabStop = True
        '
        'hlpLabel
        '
        resources.ApplyResources(Me.hlpLabel, "hlpLabel")
        Me.hlpLabel.Name = "hlpLabel"
        '
        'About
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.linkHelpURL)
        Me.Controls.Add(Me.hlpLabel)
        Me.Controls.Add(Me.LicenseFileTextLabel)
        Me.Controls.Add(Me.LicenseFileTextBox)
        Me.Controls.Add(Me.ButtonOK)
        Me.Controls.Add(Me.VersionLabel)
        Me.Controls.Add(Me.VersionTitleLabel)
        Me.Controls.Add(Me.CopyrightTitleLabel)
        Me.Controls.Add(Me.CompanyLabel)
        Me.Controls.Add(Me.ProductNameLabel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "About"
        Me.ShowInTaskbar = False
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
