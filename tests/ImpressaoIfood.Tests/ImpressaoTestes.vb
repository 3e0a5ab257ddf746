Imports System.Reflection

Public Class ImpressaoTestes
    Private Const PastaImpressoes As String = "C:\Taltedex_\Impressoes_"

    Public Sub New()
        ' Form1_Load makes sure this folder exists before any order prints.
        ConferirPasta_Criar_OU_Abrir_Pasta(PastaImpressoes)
    End Sub

    <Fact>
    Public Sub Padrao_CopiaOPedidoEOsSaltosParaAImpressora()
        ConfigurarImpressao("Padrão")
        ImpressaoPedidoIfood("Pedido 9" & vbCrLf & "1 X-Burguer")
        Assert.Equal("Pedido 9" & vbCrLf & "1 X-Burguer", File.ReadAllText(Impressora).TrimEnd())
        Assert.Equal(File.ReadAllText(PastaImpressoes & "\CupomPedidoIfood.txt"), File.ReadAllText(Impressora))
        Assert.Equal(vbLf & "." & vbLf & "." & vbLf, File.ReadAllText(PastaImpressoes & "\SaltosImpressoraCaixa.txt").Replace(vbCr, ""))
    End Sub

    <Fact>
    Public Sub Nenhum_NaoImprimeNada()
        ' As at the program's start, before any model was chosen.
        GetType(Form1).Assembly.GetType("ImpressaoIfood.ImpressaoIfood").GetField("layoutPorDll", BindingFlags.Static Or BindingFlags.NonPublic).SetValue(Nothing, "")
        ConfigurarImpressao("Nenhum")
        ImpressaoPedidoIfood("Pedido 10")
        Assert.False(File.Exists(Impressora))
        Assert.StartsWith("Pedido 10", File.ReadAllText(PastaImpressoes & "\CupomPedidoIfood.txt"))
    End Sub
End Class
