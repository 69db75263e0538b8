' Starts the program, and opens the pages of the product's web site.
Module MainModule

    Public Sub Main()
        Application.EnableVisualStyles()
        Dim frm As New FrmCalc
        ' The registration dialog comes first once the period in months, counted from the last
        ' registration date, has passed; for example, a period of 0 with 1/1/2000 is past.
        If DateAdd(DateInterval.Month, My.Settings.RegisterPeriod, My.Settings.LastRegisteredDate) < Now Then
            frmRegister.showme(frm)
        End If
        Application.Run(frm)
    End Sub

    Public Sub GotoUrl(ByVal page As String)
        Dim url As String = My.Settings.WebSite & page & "?code=" & My.Settings.SecurityCode
        Try
            Process.Start(url)
        Catch
            MessageBox.Show("Please open " & url & " in your web browser", page, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
End Module
