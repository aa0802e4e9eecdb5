''' <summary>
''' Small dialog whose link passes a fixed web address to OpenWithShell and whose close button just
''' closes the form.
''' </summary>
Public Class Finkel

    Private Sub LinkLabel_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel.LinkClicked
        OpenWithShell("https://en.wikipedia.org/wiki/Irving_Finkel")
    End Sub

    Private Sub btn_close_Click(sender As Object, e As EventArgs) Handles btn_close.Click

        Me.Close()
    End Sub
End Class
