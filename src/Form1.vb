' A tray window keeps the printing settings for iFood orders and, on a timer, moves order text
' files from a watched folder into a print step. When the BuscarPedidosIfoodAutomatico setting
' reads SIM in any letter case, each BuscaPedidoIfood tick can start two background threads.
' CopiarPedidoPastaIfood takes each .txt file from the configured folder, strips its accents,
' writes one copy to the Ifood subfolder and one to the Importar subfolder, then deletes the
' original. ReceberPedidoIfood reads one file from Importar, drops its blank lines, passes the
' text to ImpressaoPedidoIfood and deletes the file. The string flags EmusoCopiarIfood and
' BuscaIfoodEmUso are set when a worker starts and cleared in its Finally block, and a tick skips
' any worker whose flag is still set. Settings flow from My.Settings into the controls through
' ConfiguracoesIfood, and back out through btnSalvar_Click and the checkbox and combo box
' handlers.
Imports System.IO
Imports System.Text
Imports System.Threading
Public Class Form1
    ''' <summary>
    ''' Holds the latest copy thread; each tick that starts a new one reassigns it.
    ''' </summary>
    Dim trd As Threading.Thread
    Dim trd1 As Threading.Thread
    Dim trd2 As Threading.Thread
    Dim nomePc As String = Environment.MachineName
    Dim TelaImpressao As String = ""
    ''' <summary>
    ''' Busy flag for CopiarPedidoPastaIfood: "s" while it runs, empty otherwise.
    ''' </summary>
    Dim EmusoCopiarIfood As String = ""
    ''' <summary>
    ''' Writes each control's value into My.Settings, saves them, then reloads the controls. The
    ''' automatic flag is stored here as "Sim" or "Nao"; the timer and ConfiguracoesIfood upper-case
    ''' it before comparing to SIM, so "Sim" turns polling on and "Nao" leaves it off.
    ''' </summary>
    Private Sub btnSalvar_Click(sender As System.Object, e As System.EventArgs) Handles btnSalvar.Click
        Try
            ' Finalizar_espera sits in the Finally block, so it runs even when a save step throws;
            ' the exception itself is swallowed.
            Aguarde_Em_Andamento.Iniciar_Espera()
            Dim BuscarIfoodAutomáticoX As String = ""
            If cbxAutomaticoIfoodSim.Checked = True Then
                BuscarIfoodAutomáticoX = "Sim"
            Else
                BuscarIfoodAutomáticoX = "Nao"
            End If
            My.Settings.BuscarPedidosIfoodAutomatico = BuscarIfoodAutomáticoX
            My.Settings.ModeloImpressoraIfood = cbxModeloImpressoraIfood.Text
            My.Settings.CaminhoImpressoraIfood = txtCaminhoImpressora.Text
            My.Settings.CaminhoPastaPedidosIfood = txtCaminhoPastaPedidos.Text
            My.Settings.QuantidadeColunasIfood = txtQtdColunasIfood.Text
            My.Settings.OrientCaixa = txtOrientacaoDE.Text
            My.Settings.QuantidadeCaracterImpressaoCaixa = txtQtdcaracterPLinha.Text
            My.Settings.Vias_Impressao_Pedido_Ifood = txtvias.Text
            My.Settings.SaltosImpressoraCaixa = txtSaltos.Text
            My.Settings.TamCaixa = txtTamanho.Text
            My.Settings.UsarImpressaoVipPrinter = ComboBox1.Text
            My.Settings.Save()
            ' Reloading pushes the saved values back into the controls. If the folder text box was
            ' left empty, it receives the default pedidos folder.
            ConfiguracoesIfood()
            Dim ModeloImpressoraSat As String = ""
        Catch ex As Exception
        Finally
            Aguarde_Em_Andamento.Finalizar_espera()
        End Try
    End Sub

    ''' <summary>
    ''' Runs once the form first appears. It makes sure the print folder exists, loads the controls,
    ''' and copies the iFood printer model and path into the Sat and caixa settings, in memory only,
    ''' since nothing here calls Save. It then hides the window to the tray.
    ''' </summary>
    Private Sub Form1_Shown(sender As System.Object, e As System.EventArgs) Handles MyBase.Shown
        Try
            ConferirPasta_Criar_OU_Abrir_Pasta("C:\Taltedex_\Impressoes_")
            ConfiguracoesIfood()
            My.Settings.ModeloImpressoraSat = cbxModeloImpressoraIfood.Text
            My.Settings.CaminhoImprCaixa = txtCaminhoImpressora.Text
            MinimizarParaBandeja()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub NotifyIcon1_MouseDoubleClick(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon1.MouseDoubleClick
        Me.Show()
    End Sub
    ''' <summary>
    ''' Hiding keeps the form and its timer alive; a double click on the tray icon shows the window
    ''' again, and the balloon tip is requested for 500 milliseconds.
    ''' </summary>
    Private Sub MinimizarParaBandeja()
        Me.Hide()
        NotifyIcon1.ShowBalloonTip(500)
    End Sub

    ''' <summary>
    ''' The Sim and Nao boxes act as a pair: checking one unchecks the other. Unchecking a box
    ''' directly does nothing here, so the stored flag changes only when a box becomes checked.
    ''' </summary>
    Private Sub cbxAutomaticoIfoodSim_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles cbxAutomaticoIfoodSim.CheckedChanged
        Try
            If cbxAutomaticoIfoodSim.Checked = True Then
                cbxAutomaticoIfoodNao.Checked = False
                ' Stored here in upper case, while btnSalvar_Click stores "Sim"; both pass the
                ' ToUpper comparison.
                My.Settings.BuscarPedidosIfoodAutomatico = "SIM"
                My.Settings.Save()
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub cbxAutomaticoIfoodNao_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles cbxAutomaticoIfoodNao.CheckedChanged
        Try
            If cbxAutomaticoIfoodNao.Checked = True Then
                cbxAutomaticoIfoodSim.Checked = False
                ' Polling is turned off with an empty string rather than "Nao"; any value other
                ' than SIM in some case has the same effect.
                My.Settings.BuscarPedidosIfoodAutomatico = ""
                My.Settings.Save()
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Copies My.Settings into the controls. Changing a checkbox's state here raises its
    ''' CheckedChanged handler, which writes the flag and saves again; a stored "Sim" that checks
    ''' the Sim box is rewritten as "SIM".
    ''' </summary>
    Private Sub ConfiguracoesIfood()
        Try
            If My.Settings.BuscarPedidosIfoodAutomatico.ToUpper = "SIM" Then
                cbxAutomaticoIfoodSim.Checked = True
                cbxAutomaticoIfoodNao.Checked = False
            Else
                cbxAutomaticoIfoodSim.Checked = False
                cbxAutomaticoIfoodNao.Checked = True
            End If
            cbxModeloImpressoraIfood.Text = My.Settings.ModeloImpressoraIfood
            txtCaminhoImpressora.Text = My.Settings.CaminhoImpressoraIfood
            ' An empty folder setting falls back to C:\Ifood_Pedidos, the path the PictureBox1
            ' help text gives for the virtual printer port. It stays in memory until the next
            ' My.Settings.Save.
            If My.Settings.CaminhoPastaPedidosIfood = "" Then
                My.Settings.CaminhoPastaPedidosIfood = "C:\Ifood_Pedidos"
            End If
            txtCaminhoPastaPedidos.Text = My.Settings.CaminhoPastaPedidosIfood
            txtQtdColunasIfood.Text = My.Settings.QuantidadeColunasIfood
            cbxModeloImpressoraIfood.Text = My.Settings.ModeloImpressoraIfood
            txtCaminhoImpressora.Text = My.Settings.CaminhoImpressoraIfood
            txtCaminhoPastaPedidos.Text = My.Settings.CaminhoPastaPedidosIfood
            txtQtdColunasIfood.Text = My.Settings.QuantidadeColunasIfood
            txtOrientacaoDE.Text = My.Settings.OrientCaixa
            txtQtdcaracterPLinha.Text = My.Settings.QuantidadeCaracterImpressaoCaixa
            txtvias.Text = My.Settings.Vias_Impressao_Pedido_Ifood
            txtTamanho.Text = My.Settings.TamCaixa
            txtSaltos.Text = My.Settings.SaltosImpressoraCaixa
            ComboBox1.Text = My.Settings.UsarImpressaoVipPrinter
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Shows setup steps for a text-only virtual printer whose local port writes into the pedidos
    ''' folder, which is where the timer looks for order files.
    ''' </summary>
    Private Sub PictureBox1_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox1.Click
        Try
            MsgBox("ORIENTAÇÃO:" & vbCrLf & "Para usar o Ifood precisa criar uma impressora virtual no windows" & vbCrLf &
     "Para instalar a impressora Vitual no windows:" & vbCrLf &
"Entrar nas tela de instalação de impressoras e click em uma nova," & vbCrLf &
"click na frase a impressora não esta nessa lista," & vbCrLf &
"selecione a opção para adicionar um impressora local e avançar," & vbCrLf &
"selecione a opção criar nova porta e selecione Local Port e avançar,  " & vbCrLf &
"no text box que abrirá digite a pasta caminho onde será enviado os pedidos ifood," & vbCrLf &
"C:\Ifood_Pedidos" & vbCrLf &
"e click ok, em seguida selecione Fabricante Generic e Impressoras Generic / text Only" & vbCrLf &
"e avançar e em seguida selecione a opção substituir o drive existente e nomeie a" & vbCrLf &
"impressora: ImpressoraIfood" & vbCrLf &
"e deixe marcada a opção compartilhar a impressora e conclua a instalação!" & vbCrLf & vbCrLf &
"Em seguida reinicia o computador e em seguida abra as configurações do Ifood:" & vbCrLf &
"Impressão de Pedidos, Fabricante de impressora: Impressora Multifuncional, " & vbCrLf &
"e selecione a impressora a impressora compartilhada instalado com o nome ImpressoraIfood," & vbCrLf &
"quantidade de coluna: 40, e tamanho da fonte na impressão: Padão," & vbCrLf &
"marque a opção impressão automatica de pedidos e click o botão salvar!" & vbCrLf & vbCrLf &
"Nessa tela, marque a opção sim para Ifood Automatico, verifique se a pasta de busca" & vbCrLf &
"é a mesma que foi configurada para ImpressoraIfood, digite o caminho da impressora" & vbCrLf &
"real de impressão do pedido e selecine o modelos da Impressora!" & vbCrLf)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Each tick starts at most one thread for each worker, and only while that worker's busy flag
    ''' is empty. The threads are background threads, so they do not keep the process alive on exit.
    ''' With polling off, a tick does nothing.
    ''' </summary>
    Private Sub BuscaPedidoIfood_Tick(sender As System.Object, e As System.EventArgs) Handles BuscaPedidoIfood.Tick
        Try
            If My.Settings.BuscarPedidosIfoodAutomatico.ToUpper = "SIM" Then
                If EmusoCopiarIfood = "" Then
                    trd = New Threading.Thread(AddressOf CopiarPedidoPastaIfood)
                    trd.IsBackground = True
                    trd.Start()
                End If
                If BuscaIfoodEmUso = "" Then
                    trd1 = New Threading.Thread(AddressOf ReceberPedidoIfood)
                    trd1.IsBackground = True
                    trd1.Start()
                End If
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' For each top-level .txt file, the text is cleaned and then written twice with a timestamp
    ''' suffix. For example, pedido.txt becomes pedido, then 14 digits for day, month, year, hour,
    ''' minute and second, then .txt. A failed Ifood copy is ignored, but a failed Importar copy
    ''' skips the delete.
    ''' </summary>
    Private Sub CopiarPedidoPastaIfood()
        Try
            ' The flag is set inside the thread, so it takes effect only once the thread runs.
            EmusoCopiarIfood = "s"
            Dim DiretorioImportIfood As String = My.Settings.CaminhoPastaPedidosIfood
            Dim diretorio As String = My.Settings.CaminhoPastaPedidosIfood & "\Ifood"
            ' The Ifood subfolder check must return True; otherwise no file is touched in this
            ' run.
            If ConferirMultiplasPastas_Criar_OU_Abrir_Pasta(diretorio) Then
                ' Only top-level files are listed, so the Ifood and Importar subfolders inside
                ' this folder are not scanned again.
                For Each Arquivo As IO.FileInfo In LocalizarArquivosCopiarIfood(DiretorioImportIfood, IO.SearchOption.TopDirectoryOnly, ".txt")
                    Try
                        Dim diretorio2 As String = DiretorioImportIfood & "\" & Arquivo.Name
                        Dim ConteudoArquivo As String = ""
                        ' The file is decoded as Latin-1, one character a byte, before accents are
                        ' replaced.
                        ConteudoArquivo = My.Computer.FileSystem.ReadAllText(diretorio2, Encoding.GetEncoding(28591))
                        ConteudoArquivo = RemoveAccentsIfood(ConteudoArquivo)
                        Dim CaminhoArquivo As String
                        'copiar para a pasta Ifood!
                        Try
                            CaminhoArquivo = diretorio & "\" & Arquivo.Name.Replace(".txt", "") & Now.ToString("ddMMyyyyHHmmss") & ".txt"
                            Dim sw As New StreamWriter(CaminhoArquivo)
                            ' WriteLine adds a line break after the content.
                            sw.WriteLine(ConteudoArquivo)
                            sw.Close()
                        Catch ex As Exception

                        End Try
                        Try
                            Dim diretorio3 As String = My.Settings.CaminhoPastaPedidosIfood & "\Importar"
                            If ConferirMultiplasPastas_Criar_OU_Abrir_Pasta(diretorio3) Then
                                ' Now is read again, so this name can be one second later than the
                                ' Ifood copy's name.
                                CaminhoArquivo = diretorio3 & "\" & Arquivo.Name.Replace(".txt", "") & Now.ToString("ddMMyyyyHHmmss") & ".txt"
                                Dim sw As New StreamWriter(CaminhoArquivo)
                                sw.WriteLine(ConteudoArquivo)
                                sw.Close()
                            Else
                                Continue For
                            End If
                        Catch ex As Exception
                            Continue For
                        End Try
                        'deleta arquivo da pasta original!
                        Try
                            ' Reached only once the Importar copy is written; else the original
                            ' stays for a later tick.
                            My.Computer.FileSystem.DeleteFile(diretorio2)
                        Catch ex As Exception

                        End Try
                    Catch ex As Exception

                    End Try
                Next
            End If
        Catch ex As Exception
        Finally
            ' Cleared in Finally, so an exception does not leave later ticks blocked.
            EmusoCopiarIfood = ""
        End Try
    End Sub
    ''' <summary>
    ''' Reads at most one file from Importar per call; Ind lets later files pass through the loop
    ''' unread, so each tick prints at most one order.
    ''' </summary>
    Public Sub ReceberPedidoIfood()
        Try
            BuscaIfoodEmUso = "Sim"
            Dim Conteudoarquivo As String = ""
            Dim TextoNormal As String = ""
            Dim Codigo As String = ""
            Dim FazendaDestino As String = ""
            Dim ItensNovos As String = ""
            Dim CabecalhoItens As String = ""
            Dim QuantCaixas As String = ""
            Dim NomeVolumes As String = ""
            Dim ENTREGAAmanha As String = ""
            Dim CabecalhoVolumes As String = ""
            Dim DiretorioImportar As String = My.Settings.CaminhoPastaPedidosIfood & "\Importar"
            If ConferirPasta_Criar_OU_Abrir_Pasta_Ifood(DiretorioImportar) Then
                Dim Extensao As String = "txt"
                Dim Ind As Integer = 0
                Dim ArquivosEncontrados As String = ""

                For Each Arquivo As IO.FileInfo In LocalizarArquivosReceberIfood(DiretorioImportar, IO.SearchOption.TopDirectoryOnly, Extensao)
                    If Ind < 1 Then
                        Dim caminhoArquivo As String = DiretorioImportar & "\" & Arquivo.Name.ToString
                        Dim sr As New StreamReader(caminhoArquivo)
                        Try
                            If TextoNormal = "" Then
                                TextoNormal = RemoveAccentsIfood(sr.ReadToEnd)
                            Else
                                TextoNormal = TextoNormal & vbNewLine & RemoveAccentsIfood(sr.ReadToEnd)
                            End If
                        Catch ex As Exception
                        Finally
                            sr.Close()
                        End Try
                        Codigo = ""
                        ' Splits on carriage returns, removes line feeds and drops empty pieces.
                        ' For example, "A" CR LF CR LF "B" CR LF yields the pieces A, LF, LF B, LF
                        ' and an empty one, which become A, empty, B, empty and empty; the joined
                        ' result is A, a newline, then B.
                        Dim Linhas As String() = TextoNormal.Split(vbCr)
                        For Each Linha As String In Linhas
                            Dim Remove As String = Linha.Replace(vbLf, "")
                            If Remove <> "" Then
                                If Codigo = "" Then
                                    Codigo = Remove
                                Else
                                    Codigo = Codigo & vbNewLine & Remove
                                End If
                            End If
                        Next
                        ' If ImpressaoPedidoIfood throws, control jumps to the outer Catch before
                        ' File.Delete, so the file stays in Importar and a later tick picks it up
                        ' again.
                        ImpressaoPedidoIfood(Codigo)
                        File.Delete(caminhoArquivo)
                    End If
                    Ind = Ind + 1
                Next
                Exit Sub
            Else
                ' Reached when ConferirPasta_Criar_OU_Abrir_Pasta_Ifood returns False for
                ' Importar; the box is raised from the worker thread.
                MsgBox("Não foi possivel acessar a pasta dos pedidos Ifood!")
                Exit Sub
            End If
        Catch ex As Exception
        Finally
            BuscaIfoodEmUso = ""
        End Try
    End Sub
    ''' <summary>
    ''' Builds the pattern as "*" plus the extension without its leading star, so ".txt" gives
    ''' "*.txt", while "txt", as ReceberPedidoIfood passes it, gives "*txt", which also matches
    ''' names like notatxt.
    ''' </summary>
    Private Function LocalizarArquivosReceberIfood(ByVal diretorio As String, ByVal recursive As IO.SearchOption, ByVal ext As String) As List(Of IO.FileInfo)
        Dim arquivos() As String = IO.Directory.GetFiles(diretorio, "*" & If(ext.StartsWith("*"), ext.Substring(1), ext), recursive)
        Return (From p As String In arquivos Select New IO.FileInfo(p)).ToList
    End Function
    Private Function LocalizarArquivosCopiarIfood(ByVal diretorio As String, ByVal recursive As IO.SearchOption, ByVal ext As String) As List(Of IO.FileInfo)
        Dim arquivos() As String = IO.Directory.GetFiles(diretorio, "*" & If(ext.StartsWith("*"), ext.Substring(1), ext), recursive)
        Return (From p As String In arquivos Select New IO.FileInfo(p)).ToList
    End Function
    ''' <summary>
    ''' The two strings are paired by position: each character in caracter is replaced by the letter
    ''' at the same index in letra, so they must stay the same length. For example, "Ação" becomes
    ''' "Acao" because Ç and ç map to C and c, and ã maps to a.
    ''' </summary>
    Public Shared Function RemoveAccentsIfood(ByVal text As String) As String
        Dim caracter As String = "ŠŒŽšœžŸ¥µÀÁÂÃÄÅÆÇÈÉÊËÌÍÎÏÐÑÒÓÔÕÖØÙÚÛÜÝßàáâãäåæçèéêëìíîïðñòóôõöøùúûüýÿ"
        Dim letra As String = "SOZsozYYuAAAAAAACEEEEIIIIDNOOOOOOUUUUYsaaaaaaaceeeeiiiionoooooouuuuyy"

        Dim index As Integer = 0
        ' Each pass replaces every occurrence of one mapped character, so the loop makes one full
        ' pass over the text per character in caracter.
        Do Until index = caracter.Length
            text = Replace(text, caracter(index), letra(index))
            index += 1
        Loop
        Return text
    End Function
    Private Sub btnMini_Click(sender As System.Object, e As System.EventArgs) Handles btnMini.Click
        MinimizarParaBandeja()
    End Sub

    Private Sub GroupBox2_Enter(sender As System.Object, e As System.EventArgs) Handles GroupBox2.Enter

    End Sub

    ''' <summary>
    ''' Updates the setting only in memory; it persists at the next My.Settings.Save, such as the
    ''' one in btnSalvar_Click.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Try
            My.Settings.UsarImpressaoVipPrinter = ComboBox1.Text
        Catch ex As Exception

        End Try
    End Sub
End Class
