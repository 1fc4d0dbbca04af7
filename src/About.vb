' Fills the form's labels from the application's product details and from its owner, a
' LicenseManager. The help link appears only when the owner supplies a help URL, and clicking it
' opens that URL.
Partial Public Class About

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub About_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.ProductNameLabel.Text = Application.ProductName
        Me.VersionLabel.Text = Application.ProductVersion
        Me.CompanyLabel.Text = Application.CompanyName
        ' Owner must be a LicenseManager when the form loads, or this cast fails.
        Me.LicenseFileTextBox.Text = CType(Me.Owner, LicenseManager).LicenseFileName

        Dim szHelpURL As String
        szHelpURL = CType(Me.Owner, LicenseManager).PropHelpURL
        If szHelpURL = "" Then
            linkHelpURL.Visible = False
            hlpLabel.Visible = False
        Else
            linkHelpURL.Text = "Click here for help"
            ' The link spans the whole text and stores the URL, which the click handler reads
            ' back.
            linkHelpURL.Links.Add(0, linkHelpURL.Text.Length, szHelpURL)
        End If
    End Sub

    Private Sub linkHelpURL_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkHelpURL.LinkClicked

        linkHelpURL.LinkVisited = True
        System.Diagnostics.Process.Start(e.Link.LinkData)

    End Sub

End Class
