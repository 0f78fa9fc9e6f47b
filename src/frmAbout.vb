''' <summary>
''' Fills the About window from the application's assembly information on load, putting the product
''' name in the title bar and label, the full version string after "Version ", and the description;
''' OK closes the window.
''' </summary>
Public Class frmAbout

    Private Sub frmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "About " & My.Application.Info.ProductName
        labProduct.Text = My.Application.Info.ProductName
        labVersion.Text = "Version " & My.Application.Info.Version.ToString()
        labDescription.Text = My.Application.Info.Description
    End Sub

    Private Sub buOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buOK.Click
        Me.Close()
    End Sub
End Class
