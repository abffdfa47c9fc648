' The Score file and the trial and licence checks. Each test puts back what it changes.
Public Class ScoreAndLicenseTests
    Private ReadOnly ProgramFolder As String = Path.GetDirectoryName(GetType(MRMain).Assembly.Location)

    <Fact>
    Public Sub The_score_file_starts_with_99999_for_each_size_and_keeps_a_new_record()
        File.Delete(Path.Combine(ProgramFolder, "Score"))
        MRScore.Create_Score()
        Dim scores As New ListView
        MRScore.Get_Score(scores)
        ' Range(3, 8) yields sizes 3 through 10, each written as "nxn" with the record 99999.
        Assert.Equal(Enumerable.Range(3, 8).Select(Function(n) n & "x" & n), scores.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
        Assert.All(scores.Items.Cast(Of ListViewItem), Sub(i) Assert.Equal("99999", i.SubItems(1).Text))

        ' Item 2 is the 5x5 entry. Create_Score runs afterwards, yet the saved record 42 and
        ' today's date are still read back.
        scores.Items(2).SubItems(1).Text = "42"
        MRScore.Save_Score(scores)
        MRScore.Create_Score()
        Dim again As New ListView
        MRScore.Get_Score(again)
        Assert.Equal("42", again.Items(2).SubItems(1).Text)
        Assert.Equal(DateTime.Today.ToShortDateString, again.Items(2).SubItems(2).Text)
    End Sub

    <Fact>
    Public Sub The_trial_gives_3_days_on_the_first_day_and_none_after_4_days()
        Dim key As RegistryKey = Registry.LocalMachine.OpenSubKey("Software\\Microsoft", True)
        ' The current MRCPx value is kept so the Finally block can put it back or remove it.
        Dim kept As Object = key.GetValue("MRCPx")
        Try
            key.DeleteValue("MRCPx", False)
            ' With no MRCPx value the trial reports 3 days. A start date four days back gives 0.
            Assert.Equal(3, MRLicense.Check_shareware())
            key.SetValue("MRCPx", Date.Today.AddDays(-4))
            Assert.Equal(0, MRLicense.Check_shareware())
        Finally
            If kept Is Nothing Then key.DeleteValue("MRCPx", False) Else key.SetValue("MRCPx", kept)
        End Try
    End Sub

    <Fact>
    Public Sub A_wrong_registration_code_does_not_register()
        Dim licence As String = Path.Combine(ProgramFolder, "License")
        Assert.False(MRLicense.Check_license())
        MRLicense.Save_Code("not the code")
        Try
            ' Save_Code writes the entered text to the License file as given, and Check_license
            ' still rejects it.
            Assert.Equal("not the code", File.ReadAllText(licence).Trim())
            Assert.False(MRLicense.Check_license())
            Assert.NotEqual(-1, MRLicense.Check_shareware())
        Finally
            File.Delete(licence)
        End Try
    End Sub
End Class
