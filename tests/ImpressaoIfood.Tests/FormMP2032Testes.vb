Public Class FormMP2032Testes
    <Fact>
    Public Sub Abertura_PreencheModelosEPortas()
        Using f = Abrir(Of FormMP2032)()
            Assert.Equal(9, Controle(Of ComboBox)(f, "cbModeloImp").Items.Count)
            Assert.Equal("ETHERNET", Controle(Of ComboBox)(f, "cbPorta").Items(9))
            Assert.True(Controle(Of GroupBox)(f, "Centralizar").Visible)
        End Using
    End Sub
End Class
