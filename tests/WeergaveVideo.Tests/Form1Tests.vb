Public Class Form1Tests

    <Fact>
    Public Sub Start_OpensForm1WithTheFourModeNames()
        Using form As New WeergaveVideo.Form1()
            form.Show()
            Assert.Equal({"invisible", "none", "mini", "full"}, form.ListBox1.Items.Cast(Of String)())
        End Using
    End Sub
End Class
