''' <summary>
''' Drives the VALTAVEL form through its named controls. One test checks that the setup program is
''' launched, using the argument line it appends to VALTAVEL2005.log. Another starts SqlBrowser.exe,
''' which answers on UDP port 1434 with the instance names given to it.
''' </summary>
Public Class VALTAVELTests

    ''' <summary>
    ''' Returns Object so late binding can reach SelectedItem and PerformClick, and searches only
    ''' the form's direct children.
    ''' </summary>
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
        ' Clears earlier runs so Last() must be the line written by this click.
        IO.File.Delete(log)
        Using form As New SQL.VALTAVEL
            form.Show()
            Find(form, "cboServer").SelectedItem = "RALRARIX3"
            Find(form, "btnNext").PerformClick()
            Assert.Equal("/qb INSTANCENAME=RALRARIX3 ADDLOCAL=All SECURITYMODE=SQL SAPWD=Site#Pwd1 DISABLENETWORKPROTOCOLS=0 SQLAUTOSTART=1 SQLBROWSERAUTOSTART=1", IO.File.ReadAllLines(log).Last())
            Assert.True(form.IsDisposed)
        End Using
    End Sub

    <Fact>
    Public Sub LoadListsEachInstanceOnceAndEmptyWithoutBrowser()
        Using form As New SQL.VALTAVEL
            form.Show()
            Dim list As ListBox = Find(form, "lbServer")
            Find(form, "btnLoad").PerformClick()
            ' With nothing listening, the enumerator times out after one second.
            Assert.Empty(list.Items)
            Dim browser As New ProcessStartInfo(IO.Path.Combine(Application.StartupPath, "SqlBrowser.exe"), "MSSQLSERVER RALRARIX2") With {.UseShellExecute = False, .RedirectStandardOutput = True}
            Using server As Process = Process.Start(browser)
                ' Waits for the "Listening" line, so the socket is bound before querying.
                server.StandardOutput.ReadLine()
                Try
                    Find(form, "btnLoad").PerformClick()
                    ' A second load still yields two entries, so reloading must replace the list,
                    ' not append; MSSQLSERVER appears as "".
                    Find(form, "btnLoad").PerformClick()
                    Assert.Equal({"", "RALRARIX2"}, list.Items.Cast(Of String)())
                Finally
                    ' The browser loops forever, so it must be killed.
                    server.Kill()
                End Try
            End Using
        End Using
    End Sub

End Class
