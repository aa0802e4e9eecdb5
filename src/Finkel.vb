Public Class Finkel

    Private Sub LinkLabel_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel.LinkClicked
        ' Hands the address to the shell, which opens the default browser; under Mono on Unix the
        ' shell is reached only through xdg-open.
        If Environment.OSVersion.Platform = PlatformID.Unix Then
            Process.Start("xdg-open", "https://en.wikipedia.org/wiki/Irving_Finkel")
        Else
            Process.Start("https://en.wikipedia.org/wiki/Irving_Finkel")
        End If
    End Sub

    Private Sub btn_close_Click(sender As Object, e As EventArgs) Handles btn_close.Click

        Me.Close()
    End Sub
End Class
