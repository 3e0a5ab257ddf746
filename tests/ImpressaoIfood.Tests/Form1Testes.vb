Imports System.Text

''' <summary>
''' Each test sets the My.Settings values it depends on before opening the form, because the form
''' reads them when it opens and several of its handlers write them back.
''' </summary>
Public Class Form1Testes
    ''' <summary>
    ''' Passing False keeps the form in the state it reaches on its own at startup, which is what
    ''' the first test checks.
    ''' </summary>
    Private Shared Function AbrirForm1(Optional mostrar As Boolean = True) As Form1
        Dim f As Form1 = Abrir(Of Form1)()
        ' The window starts hidden in the tray; the user opens it with a double click there.
        If mostrar Then DuploCliqueNaBandeja(f)
        Return f
    End Function

    Private Shared Sub DuploCliqueNaBandeja(f As Form1)
        ' The tray icon's double click is raised by calling its OnMouseDoubleClick method by name,
        ' with the left button and a click count of 2.
        Disparar(f.NotifyIcon1, "OnMouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0))
    End Sub

    <Fact>
    Public Sub Inicio_PreencheOsCamposEEscondeNaBandeja()
        ' With "Nao" the automatic order search starts off, so only the Nao box ends up checked.
        My.Settings.BuscarPedidosIfoodAutomatico = "Nao"
        My.Settings.ModeloImpressoraIfood = "Elgin"
        My.Settings.CaminhoImpressoraIfood = "\\caixa\termica"
        ' An empty order-folder setting is shown as C:\Ifood_Pedidos, as asserted below, rather
        ' than as a blank field.
        My.Settings.CaminhoPastaPedidosIfood = ""
        My.Settings.OrientCaixa = "Centro"
        My.Settings.TamCaixa = "G"
        My.Settings.Vias_Impressao_Pedido_Ifood = "3"
        Using f = AbrirForm1(False)
            Assert.False(f.Visible)
            Assert.True(f.NotifyIcon1.Visible)
            Assert.True(f.cbxAutomaticoIfoodNao.Checked)
            Assert.False(f.cbxAutomaticoIfoodSim.Checked)
            Assert.Equal("Elgin", f.cbxModeloImpressoraIfood.Text)
            Assert.Equal("\\caixa\termica", f.txtCaminhoImpressora.Text)
            Assert.Equal("C:\Ifood_Pedidos", f.txtCaminhoPastaPedidos.Text)
            Assert.Equal("Centro", f.txtOrientacaoDE.Text)
            Assert.Equal("G", f.txtTamanho.Text)
            Assert.Equal("3", f.txtvias.Text)
            ' Opening the form also copies the iFood printer model into ModeloImpressoraSat and
            ' creates the C:\Taltedex_\Impressoes_ folder, so both are checked as side effects of
            ' startup.
            Assert.Equal("Elgin", My.Settings.ModeloImpressoraSat)
            Assert.True(Directory.Exists("C:\Taltedex_\Impressoes_"))

            DuploCliqueNaBandeja(f)
            Assert.True(f.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub Salvar_GravaCadaCampoEFechaAEspera()
        ' A blank value is not "Sim", so no automatic search is started. After saving it reads
        ' back as "Nao".
        My.Settings.BuscarPedidosIfoodAutomatico = ""
        Using f = AbrirForm1()
            f.cbxModeloImpressoraIfood.Text = "Perto"
            f.txtCaminhoImpressora.Text = "/dev/termica"
            f.txtCaminhoPastaPedidos.Text = "/srv/pedidos"
            f.txtQtdColunasIfood.Text = "48"
            f.txtOrientacaoDE.Text = "Esquerda"
            f.txtQtdcaracterPLinha.Text = "42"
            f.txtvias.Text = "2"
            f.txtSaltos.Text = "5"
            f.txtTamanho.Text = "P"
            f.ComboBox1.Text = "Sim"
            ' The wait screen opens and closes on its own, so success means seeing it open at
            ' least once and then gone; the flag keeps that first sighting across polls.
            Dim esperaAberta As Boolean = False
            f.btnSalvar.PerformClick()
            Assert.True(Esperar(Function()
                                    esperaAberta = esperaAberta OrElse FormAberto("FormAguarde") IsNot Nothing
                                    Return esperaAberta AndAlso FormAberto("FormAguarde") Is Nothing
                                End Function, bombear:=False))
        End Using
        ' Reload rereads the stored settings, which proves that Salvar persisted them and did not
        ' only change the values in memory.
        My.Settings.Reload()
        Assert.Equal("Nao", My.Settings.BuscarPedidosIfoodAutomatico)
        Assert.Equal("Perto", My.Settings.ModeloImpressoraIfood)
        Assert.Equal("/dev/termica", My.Settings.CaminhoImpressoraIfood)
        Assert.Equal("/srv/pedidos", My.Settings.CaminhoPastaPedidosIfood)
        Assert.Equal("48", My.Settings.QuantidadeColunasIfood)
        Assert.Equal("Esquerda", My.Settings.OrientCaixa)
        Assert.Equal("42", My.Settings.QuantidadeCaracterImpressaoCaixa)
        Assert.Equal("2", My.Settings.Vias_Impressao_Pedido_Ifood)
        Assert.Equal("5", My.Settings.SaltosImpressoraCaixa)
        Assert.Equal("P", My.Settings.TamCaixa)
        Assert.Equal("Sim", My.Settings.UsarImpressaoVipPrinter)
    End Sub

    <Fact>
    Public Sub SimENao_UmExcluiOOutroEGravaNaHora()
        My.Settings.BuscarPedidosIfoodAutomatico = ""
        Using f = AbrirForm1()
            ' Checking one box unchecks the other, and the choice is stored at once: Sim stores
            ' upper-case "SIM" and Nao stores an empty string, as the Reload checks show.
            f.cbxAutomaticoIfoodSim.Checked = True
            Assert.False(f.cbxAutomaticoIfoodNao.Checked)
            My.Settings.Reload()
            Assert.Equal("SIM", My.Settings.BuscarPedidosIfoodAutomatico)

            f.cbxAutomaticoIfoodNao.Checked = True
            Assert.False(f.cbxAutomaticoIfoodSim.Checked)
            My.Settings.Reload()
            Assert.Equal("", My.Settings.BuscarPedidosIfoodAutomatico)

            ' ComboBox1 writes UsarImpressaoVipPrinter as soon as its selection changes, with no
            ' Salvar click.
            f.ComboBox1.SelectedItem = "Sim"
            Assert.Equal("Sim", My.Settings.UsarImpressaoVipPrinter)
            f.ComboBox1.SelectedItem = "Nao"
            Assert.Equal("Nao", My.Settings.UsarImpressaoVipPrinter)
        End Using
    End Sub

    <Fact>
    Public Sub Ajuda_MostraAsInstrucoesEMinimizarEsconde()
        My.Settings.BuscarPedidosIfoodAutomatico = ""
        Using f = AbrirForm1()
            ' A click on the help image shows exactly one message: the instructions, which name
            ' the ImpressoraIfood printer.
            Dim textos = Mensagens(Sub() Disparar(f.PictureBox1, "OnClick", EventArgs.Empty))
            Assert.Single(textos)
            Assert.StartsWith("ORIENTAÇÃO:", textos(0))
            Assert.Contains("ImpressoraIfood", textos(0))

            ' Minimizing hides the form; the tray double click brings it back.
            f.btnMini.PerformClick()
            Assert.False(f.Visible)
            DuploCliqueNaBandeja(f)
            Assert.True(f.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub PedidosAutomaticos_MoveTiraAcentosEImprimeUmPorVez()
        Dim pasta As String = PastaTemporaria()
        ' With the Padrão model each printed order lands in the Impressora file, which the wait
        ' loop below reads and then deletes so that the next order can be told apart.
        ConfigurarImpressao("Padrão")
        My.Settings.CaminhoPastaPedidosIfood = pasta
        My.Settings.BuscarPedidosIfoodAutomatico = "Sim"
        ' The orders are written in Latin-1 with accented letters, which must come out without
        ' accents: "Ação" becomes "Acao".
        Dim latin1 As Encoding = Encoding.GetEncoding(28591)
        File.WriteAllText(Path.Combine(pasta, "pedido1.txt"), "Pedido 1" & vbCrLf & "Ação com pão +Borda" & vbCrLf, latin1)
        File.WriteAllText(Path.Combine(pasta, "pedido2.txt"), "Pedido 2" & vbCrLf & "Café à moda" & vbCrLf, latin1)
        Dim impressos As New List(Of String)
        Try
            Using f = AbrirForm1(False)
                ' Each time the printer file appears, its text is kept and the file removed. The
                ' wait ends once two kept texts begin with "Pedido"; any other prints are ignored.
                Assert.True(Esperar(Function()
                                        If File.Exists(Impressora) Then
                                            impressos.Add(File.ReadAllText(Impressora))
                                            File.Delete(Impressora)
                                        End If
                                        Return impressos.Where(Function(t) t.StartsWith("Pedido")).Count = 2
                                    End Function, 30))
            End Using
        Finally
            My.Settings.BuscarPedidosIfoodAutomatico = ""
        End Try
        ' Sorting puts Pedido 1 before Pedido 2 whatever order they were printed in.
        Dim pedidos = impressos.Where(Function(t) t.StartsWith("Pedido")).OrderBy(Function(t) t).ToList()
        Assert.Equal("Pedido 1" & vbCrLf & "Acao com pao +Borda", pedidos(0).TrimEnd())
        Assert.Equal("Pedido 2" & vbCrLf & "Cafe a moda", pedidos(1).TrimEnd())
        ' After processing, no .txt files are left in the source folder, Importar is empty, and
        ' Ifood holds one accent-free copy of each order.
        Assert.Empty(Directory.GetFiles(pasta, "*.txt"))
        Assert.Empty(Directory.GetFiles(Path.Combine(pasta, "Importar")))
        Dim copias = Directory.GetFiles(Path.Combine(pasta, "Ifood")).Select(Function(c) File.ReadAllText(c)).OrderBy(Function(t) t).ToList()
        Assert.Equal(2, copias.Count)
        Assert.Contains("Acao com pao", copias(0))
        Assert.Contains("Cafe a moda", copias(1))

        ' Where the Importar folder cannot be made, the order stays for a later tick.
        Directory.Delete(Path.Combine(pasta, "Importar"))
        ' A plain file with the folder's name takes its place, so creating the directory fails.
        File.WriteAllText(Path.Combine(pasta, "Importar"), "")
        File.WriteAllText(Path.Combine(pasta, "pedido3.txt"), "Pedido 3")
        Using f As New Form1
            ' CopiarPedidoPastaIfood is private, so it is reached by reflection on a new form and
            ' run once, without waiting for a tick.
            f.GetType().GetMethod("CopiarPedidoPastaIfood", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(f, Nothing)
        End Using
        ' The order stays where it was instead of being lost when the move cannot happen.
        Assert.True(File.Exists(Path.Combine(pasta, "pedido3.txt")))
    End Sub
End Class
