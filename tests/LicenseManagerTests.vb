''' <summary>
''' Checks the licence window against the program's configuration, which lists three features with
''' the second lacking a visibility value, and against the native library, whose load-time error
''' must reach the status bar. Showing a form runs its load handler, so each window test calls Show
''' before reading controls. The request test first copies the service address from the application
''' settings section into the settings object. It then clicks the request button and expects one
''' refusal line for each requested feature and version, in configuration order. The About test
''' shows the dialog owned by the manager and expects its licence file and help link to follow the
''' owner's properties.
''' </summary>
Public Class LicenseManagerTests

    <Fact>
    Public Sub GetLicenseConfgReadsTheFeaturesOfTheProgramConfig()
        Dim features As LicensesConfig() = LicensesConfigFactory.GetLicenseConfg().Features
        Assert.Equal(3, features.Length)
        Assert.Equal("ElteLorBase", features(0).Name)
        Assert.Equal("true", features(0).Request)
        Assert.Null(features(1).Visible)
    End Sub

    <Fact>
    Public Sub IsValidRefusesAMissingFeatureBeforeCallingTheLibrary()
        Assert.False(SafeNativeMethods.IsValid(Nothing, "1.0", ""))
        Assert.False(SafeNativeMethods.IsValid("", "1.0", ""))
    End Sub

    <Fact>
    Public Sub ShownListsTheVisibleFeaturesAndTheLibraryError()
        Using manager As New LicenseManager()
            manager.Show()
            Dim names = manager.FeatureListView.Items.Cast(Of ListViewItem)().Select(Function(item) item.Text)
            Assert.Equal(New String() {"ElteLorBase", "ElteLorReports"}, names)
            Assert.Contains("SGSLM", manager.StatusLabel.Text)
        End Using
    End Sub

    <Fact>
    Public Sub RequestShowsTheServerRefusalOfEachRequestedFeature()
        ' Mono's settings provider reads the entry assembly's config, and xunit's AppDomain has none:
        ' hand it the address that src/App.config gives.
        Dim section = CType(System.Configuration.ConfigurationManager.GetSection("applicationSettings/ElteLor.My.MySettings"), System.Configuration.ClientSettingsSection)
        ElteLor.My.Settings("ElteLor_LicenseWS_LicenseRequest") = section.Settings.Get("ElteLor_LicenseWS_LicenseRequest").Value.ValueXml.InnerText
        Using manager As New LicenseManager()
            manager.Show()
            manager.RequestButton.PerformClick()
            Dim lines As String() = manager.StatusLabel.Text.Split(New Char() {ControlChars.Cr, ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
            Assert.Equal(2, lines.Length)
            Assert.Contains("refused: feature ElteLorBase version 1.0", lines(0))
            Assert.Contains("refused: feature ElteLorReports version 2.1", lines(1))
        End Using
    End Sub

    <Fact>
    Public Sub AboutShowsItsOwnersLicenseFileAndHelpLink()
        Using manager As New LicenseManager(), about As New About()
            about.Show(manager)
            Assert.Equal("ElteLor.lic", about.LicenseFileTextBox.Text)
            Assert.False(about.linkHelpURL.Visible)
            Assert.False(about.hlpLabel.Visible)
        End Using
        Using manager As New LicenseManager(), about As New About()
            manager.PropHelpURL = "http://localhost/help"
            about.Show(manager)
            Assert.True(about.linkHelpURL.Visible)
            Assert.Equal("http://localhost/help", about.linkHelpURL.Links(0).LinkData)
        End Using
    End Sub

End Class
