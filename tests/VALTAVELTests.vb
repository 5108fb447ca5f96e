Public Class VALTAVELTests

    Private Function Find(form As Form, name As String) As Object
        Return form.Controls(name)
    End Function

    <Fact>
    Public Sub StartShowsFirstInstancePictureAndIcon()
        Using form As New SQL.VALTAVEL
            form.Show()
            Assert.Equal("RALRARIX", Find(form, "cboServer").Text)
            Assert.NotNull(Find(form, "PictureBox1").BackgroundImage)
            Assert.NotSame(New Form().Icon, form.Icon)
        End Using
    End Sub

    <Fact>
    Public Sub InstallRunsSetupWithChosenInstanceAndCloses()
        Dim log As String = IO.Path.Combine(Application.StartupPath, "VALTAVEL2005.log")
        IO.File.Delete(log)
        Using form As New SQL.VALTAVEL
            form.Show()
            Find(form, "cboServer").SelectedItem = "RALRARIX3"
            Find(form, "btnNext").PerformClick()
            Assert.Equal("/qb INSTANCENAME=RALRARIX3 ADDLOCAL=All SECURITYMODE=SQL SAPWD=changeme DISABLENETWORKPROTOCOLS=0 SQLAUTOSTART=1 SQLBROWSERAUTOSTART=1", IO.File.ReadAllLines(log).Last())
            Assert.True(form.IsDisposed)
        End Using
    End Sub

End Class
