Public Class FormDBUtilitaTests

    <Fact>
    Public Sub SiApreSulPannelloCompatta()
        Using form As New formDBUtilita()
            form.Show()
            Assert.True(form.pnlCompatta.Visible)
            Assert.True(form.pnlButton.Visible)
            Assert.False(form.btnCompattaOK.Enabled)
            Assert.Equal(Color.Gray, form.btnCompattaOK.BackColor)
            Assert.False(form.lblEsito.Visible)
            Assert.Equal(String.Empty, form.txtCompattaNomeFileSel.Text)
        End Using
    End Sub

End Class
