''' <summary>
''' Shows a purchase prompt and checks a typed activation number against the one held in the form.
''' On a match it saves a "51" flag under the product name, so later loads close the form at once,
''' and it hides the main form's activation menu item. A link opens the payment page in the browser.
''' </summary>
Public Class frmActivation

    Public ItemPrice As String = "14.98"
    Public ActivationNumber As String = "2876398758769865"
    Public DisplayText As String = "If you would like to continue using this software please click on the Buy Now link on this page you will be sent an Activation Number by email."
    Public RegNumber As String

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        labDiscription.Text = DisplayText
        ' Returns "01" when nothing has been saved yet, so only a stored "51" counts as activated.
        RegNumber = GetSetting(My.Application.Info.ProductName, "StartUp", "Reg", "01")
        If RegNumber = "51" Then
            Me.Dispose(True)
        End If
    End Sub

    Private Sub buActivate_Click(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles buActivate.Click
        Dim message As String
        Dim ActNum As String
        ' Whitespace-only text passes this test and then fails the comparison below.
        If txtActivationNumber.Text = "" Then Exit Sub
        ActNum = Trim(txtActivationNumber.Text)
        ' Dash-separated input such as 1234-5678 compares as 12345678.
        ActNum = Replace(ActNum, "-", "")
        If ActivationNumber = ActNum Then
            message = MsgBox("You have correctly Activated this software. Thank You.", _
            MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Activation Number Correct.")
            Me.Dispose(True)
            ' This is the flag that Form1_Load checks on later starts.
            SaveSetting(My.Application.Info.ProductName, "StartUp", "Reg", "51")
            frmMain.ActivationToolStripMenuItem.Visible = False
        Else
            message = MsgBox("Activation Number incorrect please make sure number is correct.", _
            MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Activation Number Incorrect.")
        End If
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, _
    ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) _
    Handles LinkLabel1.LinkClicked
        Dim myPayPalURL As String = "https://www.paypal.com/cgi-bin/webscr?cmd=_xclick&business=paypal%40pridefen%2ecom&item_name=Tech%20Speech%20Version%203%2e0&amount=14%2e98&page_style=PayPal&no_shipping=1&return=http%3a%2f%2fwww%2epridefen%2ecom%2ftechversion3payment%2ehtm&no_note=1&currency_code=USD&lc=US&bn=PP%2dBuyNowBF&charset=UTF%2d8"
        ' Hands the URL to the system's default handler, normally the web browser.
        System.Diagnostics.Process.Start(myPayPalURL)
    End Sub

    Private Sub buClose_Click(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles buClose.Click
        Me.Dispose(True)
    End Sub
End Class
