<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class Form2Tests

    <Fact>
    Public Sub StartOpensForm2WithItsParts()
        Using form As New Form2()
            form.Show()
            Application.DoEvents()
            Assert.Equal("TTeessTT", form.Text)
            Assert.Equal(Global.TelveZo.My.Resources._192.Size, form.PictureBox3.Image.Size)
            Assert.True(form.Timer1.Enabled)
        End Using
    End Sub
End Class
