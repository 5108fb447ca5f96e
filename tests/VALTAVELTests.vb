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

End Class
