Public Class MainTests
    <Fact>
    Public Sub ShowsEnglishCaptions()
        Using form As New Main()
            form.Show()
            Assert.Equal("Backup Registry", form.BackupButton.Text)
            Assert.Equal({"Monday", "Tuesday", "Wednesday", "Thursday", "Friday", "Saturday", "Sunday"}, form.weeklypick.Items.Cast(Of String)())
        End Using
    End Sub
End Class
