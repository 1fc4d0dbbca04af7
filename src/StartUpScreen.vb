''' <summary>
''' Shows the product name and version, joined by a space, when the splash screen loads.
''' </summary>
Public NotInheritable Class StartUpScreen

    Private Sub StartUpScreen_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.ProductLabel.Text = Application.ProductName & " " & Application.ProductVersion

    End Sub

End Class
