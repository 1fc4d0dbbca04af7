''' <summary>
''' Shows the licence status window. On load it reads the feature list from configuration, lists
''' each feature not marked invisible, then asks the native library for the machine's lock codes and
''' each listed feature's validity. The features read at load stay in _features for the request
''' button. That button sends each feature marked for request to the licence web service along with
''' the external lock code shown in the window, so a request relies on load having filled that box.
''' The licence file name and help address start from application settings and can be replaced
''' through the properties.
''' </summary>
Public Class LicenseManager

    ''' <summary>
    ''' Read once at construction and Nothing if the setting is absent; whatever value the property
    ''' holds when the form loads is what InitLib receives.
    ''' </summary>
    Private _licenseFileName As String = System.Configuration.ConfigurationSettings.AppSettings("LicenseFile")
    Private _helpURL As String = System.Configuration.ConfigurationSettings.AppSettings("HelpURL")
    ''' <summary>
    ''' Starts as an empty array rather than Nothing, so both feature loops simply run zero times
    ''' when configuration supplies no features.
    ''' </summary>
    Private _features As LicensesConfig() = New LicensesConfig() {}

    Public Property LicenseFileName() As String
        Get
            Return _licenseFileName
        End Get
        Set(ByVal Value As String)
            _licenseFileName = Value
        End Set
    End Property

    Public Property PropHelpURL() As String
        Get
            Return _helpURL
        End Get
        Set(ByVal Value As String)
            _helpURL = Value
        End Set
    End Property

    Private Sub LicenseManager_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' A config without the "licenses" section leaves the list empty.
        Dim config As Requests = LicensesConfigFactory.GetLicenseConfg()
        If config IsNot Nothing AndAlso config.Features IsNot Nothing Then
            _features = config.Features
        End If

        For Each feature As LicensesConfig In _features
            ' Only the exact text "false" hides a feature; a missing value (Nothing compares as an
            ' empty string) or "False" still lists it.
            If feature.Visible <> "false" Then
                ' Columns are name, version, description and status; the status cell stays blank
                ' until the library check below fills it.
                FeatureListView.Items.Add(New ListViewItem(New String() {feature.Name, feature.Version, feature.Description, ""}))
            End If
        Next

        Try
            SafeNativeMethods.InitLib(LicenseFileName)
            LockCodeInternalTextBox.Text = SafeNativeMethods.FingerprintInternal
            LockCodeExternalTextBox.Text = SafeNativeMethods.FingerprintExternal
            For Each item As ListViewItem In FeatureListView.Items
                Dim info As String = ""
                ' Item text is the feature name and sub-item 1 its version; on success the text
                ' left in info becomes the status column.
                If SafeNativeMethods.IsValid(item.Text, item.SubItems(1).Text, info) Then
                    item.SubItems(3).Text = info
                Else
                    item.SubItems(3).Text = "Not valid"
                End If
            Next
            SafeNativeMethods.ResetLib()
        Catch ex As Exception
            ' An exception ends the remaining checks, leaving later status cells blank, and only
            ' its message is shown.
            StatusLabel.Text = ex.Message
        End Try

    End Sub

    Private Sub RequestButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RequestButton.Click

        Dim service As New LicenseWS.LicenseRequest()
        Dim answers As New System.Text.StringBuilder()
        For Each feature As LicensesConfig In _features
            ' Only the exact lowercase text "true" marks a feature for request.
            If feature.Request = "true" Then
                Try
                    ' Each call has its own Try, so one refusal is recorded as a line and the loop
                    ' goes on; lines follow configuration order.
                    answers.AppendLine(service.RequestLicense(feature.Name, feature.Version, LockCodeExternalTextBox.Text))
                Catch ex As Exception
                    answers.AppendLine(ex.Message)
                End Try
            End If
        Next
        StatusLabel.Text = answers.ToString()

    End Sub

    Private Sub AboutButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AboutButton.Click

        Using box As New About()
            box.ShowDialog(Me)
        End Using

    End Sub

End Class
