Imports System.IO

Public Class ModuleTests

    <Fact>
    Public Sub ConvertCurrencyToString_ReadsWholeAmountsCentsNegativesAndGroups()
        ' Each three-digit group is read on its own and groups are joined with "And": 1234.5 gives
        ' "One Thousand", then "Two Hundred Thirty Four", and the .5 fraction is read as fifty
        ' cents.
        Assert.Equal("One Thousand And Two Hundred Thirty Four And Fifty Cents Only", convertCurrencyToString(1234.5D))
        Assert.Equal("Forty Only", convertCurrencyToString(40D))
        Assert.Equal("(Negative) Twelve And Five Cents Only", convertCurrencyToString(-12.05D))
        ' 1000005 has an all-zero thousands group, and it is left out entirely rather than read as
        ' "Zero Thousand".
        Assert.Equal("One Million And Five Only", convertCurrencyToString(1000005D))
        Assert.Equal("One Million And Two Hundred Thirty Four Thousand And Five Hundred Sixty Seven Only", convertCurrencyToString(1234567D))
        ' Cents are rounded rather than cut off: .678 becomes 68 cents, not 67.
        Assert.Equal("One And Sixty Eight Cents Only", convertCurrencyToString(1.678D))
    End Sub

    <Fact>
    Public Sub FctIsNull_ReplacesOnlyDBNull()
        ' Only DBNull.Value is swapped for the fallback: Nothing comes back as Nothing, and any
        ' other value comes back unchanged.
        Assert.Equal("x", fct_IsNull(DBNull.Value, "x"))
        Assert.Null(fct_IsNull(Nothing, "x"))
        Assert.Equal(5, fct_IsNull(5, "x"))
    End Sub

    <Fact>
    Public Sub FctSendEmail_ChecksSettingsAndRecipientThenSends()
        Ui.Start()
        ' An empty gateway counts as unconfigured, so the call fails here before the recipient is
        ' even looked at.
        gv_strEmailGateway = ""
        Assert.False(fct_SendEmail("to@example.com", "", "", "t", "b"))
        Assert.Equal("Please configure your email setting to continue.", Ui.Messages.Last())

        Dim dir As String = Path.Combine(Path.GetTempPath(), "smtp-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        ' The port is drawn at random from 2600 to 2899, which makes a clash with a sink left over
        ' from another run less likely.
        Dim port As Integer = 2600 + New Random().Next(300)
        ' smtp-sink accepts SMTP mail and, with -d, writes each message it receives as a file
        ' under dir. Its path can be overridden through the SMTP_SINK environment variable.
        Dim sink As Process = Process.Start(New ProcessStartInfo(Ui.Setting("SMTP_SINK", "/usr/sbin/smtp-sink"), "-a -u root -d " & dir & "/%M. localhost:" & port & " 5") With {.UseShellExecute = False})
        Try
            ' The pause gives the sink time to start listening before any mail is sent to it.
            Threading.Thread.Sleep(500)
            gv_strEmailGateway = "localhost"
            gv_strEmailPortNo = CStr(port)
            gv_strEmailAccount = "crm@example.com"
            gv_strEmailPassword = "secret"
            gv_strEmailSSL = "N"

            ' With valid settings but an empty To address, the call is refused and a message is
            ' shown.
            Assert.False(fct_SendEmail("", "", "", "t", "b"))
            Assert.Equal("Receipiant is not key in correctly.", Ui.Messages.Last())

            Dim att As String = Path.Combine(Path.GetTempPath(), "note-" & Guid.NewGuid().ToString("N") & ".txt")
            File.WriteAllText(att, "note")
            Assert.True(fct_SendEmail("customer@example.com", "cc@example.com", "", "Appointment", "<b>See you</b>", att), String.Join("|", Ui.Messages))
            ' The attached file is let go once the mail is sent.
            File.WriteAllText(att, "sent")
            ' Rewriting and then deleting the attachment only works if fct_SendEmail no longer
            ' holds the file open.
            File.Delete(att)
            Threading.Thread.Sleep(500)
            ' Single() also checks that exactly one mail reached the sink.
            Dim mail As String = File.ReadAllText(Directory.GetFiles(dir).Single())
            Assert.Contains("Subject: Appointment", mail)
            Assert.Contains(Path.GetFileName(att), mail)
            Assert.Contains("customer@example.com", mail)
            Assert.Contains("cc@example.com", mail)
        Finally
            ' The sink is killed in Finally so it does not outlive a failed assertion. Clearing
            ' the gateway leaves email unconfigured for later tests.
            sink.Kill()
            gv_strEmailGateway = ""
        End Try
    End Sub

End Class
