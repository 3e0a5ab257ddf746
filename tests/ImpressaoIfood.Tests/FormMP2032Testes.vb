''' <summary>
''' Drives FormMP2032 through its controls, looked up by name, and checks two things: the messages
''' each click shows and the exact bytes that reach the chosen port. Conectar picks model MP 4200
''' TH, a port and an optional IP, then clicks OK; the printing tests connect this way before
''' anything else. The path from Saida is read back with LerBytes, which returns everything written
''' to it so far. Each expected string is therefore the whole sequence of commands from all clicks,
''' in click order, and clicks that only warn add nothing to it.
''' </summary>
Public Class FormMP2032Testes
    ''' <summary>
    ''' Character 27 starts the printer commands in the expected byte strings.
    ''' </summary>
    Private Shared ReadOnly Esc As String = ChrW(27)

    ''' <summary>Model MP 4200 TH on the given port, as the connection tab does; returns its messages.</summary>
    Private Shared Function Conectar(f As FormMP2032, porta As String, Optional ip As String = "") As List(Of String)
        Controle(Of ComboBox)(f, "cbModeloImp").SelectedItem = "MP 4200 TH"
        Controle(Of ComboBox)(f, "cbPorta").SelectedItem = porta
        ' The IP box is always set, to an empty string by default, so an address from an earlier
        ' call does not carry over.
        Controle(Of TextBox)(f, "txtIpImpressora").Text = ip
        Return Mensagens(Sub() Disparar(Controle(Of Button)(f, "btnOk"), "OnClick", EventArgs.Empty))
    End Function

    ''' <summary>
    ''' Returns the messages shown during the click, so warnings can be asserted alongside the
    ''' bytes.
    ''' </summary>
    Private Shared Function Clicar(f As FormMP2032, botao As String) As List(Of String)
        Return Mensagens(Sub() Disparar(Controle(Of Button)(f, botao), "OnClick", EventArgs.Empty))
    End Function

    Private Shared Sub Marcar(f As FormMP2032, nome As String)
        Controle(Of RadioButton)(f, nome).Checked = True
    End Sub

    <Fact>
    Public Sub Abertura_PreencheModelosEPortas()
        Using f = Abrir(Of FormMP2032)()
            ' Nine printer models are listed, and ETHERNET is the tenth port entry, at index 9.
            Assert.Equal(9, Controle(Of ComboBox)(f, "cbModeloImp").Items.Count)
            Assert.Equal("ETHERNET", Controle(Of ComboBox)(f, "cbPorta").Items(9))
            Assert.True(Controle(Of GroupBox)(f, "Centralizar").Visible)
        End Using
    End Sub

    <Fact>
    Public Sub Conexao_ModeloPortaEthernetEOk()
        Using f = Abrir(Of FormMP2032)()
            Assert.False(Controle(Of ComboBox)(f, "cbPorta").Enabled)
            ' ETHERNET with no IP fails and shows one message. After that attempt the port list is
            ' enabled and the IP box is shown.
            Assert.Equal({"Não foi possível conectar com a impressora!!!"}, Conectar(f, "ETHERNET"))
            Assert.True(Controle(Of ComboBox)(f, "cbPorta").Enabled)
            Assert.True(Controle(Of TextBox)(f, "txtIpImpressora").Visible)
            ' Output is captured under the IP address, so the later simple-text print proves that
            ' it went to that address.
            Dim rede As String = Saida("10.0.0.5")
            Assert.Equal({"Impressora conectada!!!"}, Conectar(f, "ETHERNET", "10.0.0.5"))
            Clicar(f, "btnImprimirTextoSimples")
            Assert.True(File.Exists(rede))
        End Using
    End Sub

    <Fact>
    Public Sub Texto_SimplesFormatadoECorte()
        Using f = Abrir(Of FormMP2032)()
            Dim porta As String = Saida("USB")
            Conectar(f, "USB")
            Clicar(f, "btnCaracterAcentuado")
            Clicar(f, "btnImprimirTextoSimples")
            Controle(Of TextBox)(f, "txtTextoFormatado").Text = "Oi"
            Marcar(f, "radioButtonElite")
            Controle(Of CheckBox)(f, "checkBoxEnfatizado").Checked = True
            Clicar(f, "btnImprimirFormatado")
            ' Cutting with no cut type chosen only warns. The total and partial cuts then add Esc
            ' "w" and Esc "m", in that order, at the end of the output.
            Assert.Equal({"Seleciona uma opção de corte!!!"}, Clicar(f, "btnCortarPapel"))
            Marcar(f, "radioButtonCorteTotal")
            Clicar(f, "btnCortarPapel")
            Marcar(f, "radioButtonCorteParcial")
            Clicar(f, "btnCortarPapel")
            Assert.Equal("ãâéè?;:/{}[]ª|','.<>!@#$%¨&*()_+=" & vbCrLf & Formatado(3, 0, 0, 0, 1, "Oi" & vbCrLf & vbCrLf) & Esc & "w" & Esc & "m", LerBytes(porta))
        End Using
    End Sub

    <Fact>
    Public Sub CodigoDeBarras_ConfiguraAvisaEImprime()
        Using f = Abrir(Of FormMP2032)()
            Dim porta As String = Saida("USB")
            Conectar(f, "USB")
            Controle(Of TextBox)(f, "txtAltura").Text = "80"
            Controle(Of TextBox)(f, "txtMargem").Text = "10"
            ' A non-numeric height makes the configure click throw FormatException, which arrives
            ' wrapped in TargetInvocationException because the handler is invoked by reflection.
            ' The expected bytes show that this click sent nothing.
            Controle(Of TextBox)(f, "txtAltura").Text = "x"
            Dim recusa = Assert.Throws(Of Reflection.TargetInvocationException)(Sub() Disparar(Controle(Of Button)(f, "btnConfiguraCodBarras"), "OnClick", EventArgs.Empty))
            Assert.IsType(Of FormatException)(recusa.InnerException)
            Controle(Of TextBox)(f, "txtAltura").Text = "80"
            ' With the thickness, position and font choices cleared, one click gives all three
            ' warnings in this order.
            For Each marcado As String In {"radioButtonBarrasMedias", "radioButtonAbaixoCod", "radioButtonFonteNormal"}
                Controle(Of RadioButton)(f, marcado).Checked = False
            Next
            Assert.Equal({"Selecione uma espessura para as barras", "Selecione uma posição para os caracteres", "Selecione um tipo de fonte"},
                         Clicar(f, "btnConfiguraCodBarras"))
            Marcar(f, "radioButtonBarrasMedias")
            Marcar(f, "radioButtonAbaixoCod")
            Marcar(f, "radioButtonFonteNormal")
            Clicar(f, "btnConfiguraCodBarras")
            Marcar(f, "radioButtonEan13")
            Assert.Equal("012345678912", Controle(Of TextBox)(f, "txtCodigoBarras").Text)
            Clicar(f, "btnImprimirBarras")
            Dim gs As String = ChrW(29)
            ' semEscolha is what the warning click still sent; configuracao is the same commands
            ' after the three choices, differing only in the bytes after "w" and "H". In both,
            ' height 80 appears as the byte after "h".
            Dim semEscolha As String = gs & "h" & ChrW(80) & gs & "w" & ChrW(2) & gs & "H" & ChrW(0) & gs & "f" & ChrW(0)
            Dim configuracao As String = gs & "h" & ChrW(80) & gs & "w" & ChrW(3) & gs & "H" & ChrW(2) & gs & "f" & ChrW(0)
            ' Margin 10 shows up as the byte after "L", and the EAN-13 code is preceded by its
            ' length, 12.
            Assert.Equal(semEscolha & configuracao & gs & "L" & ChrW(10) & gs & "kC" & ChrW(12) & "012345678912" & vbLf, LerBytes(porta))
        End Using
    End Sub

    <Fact>
    Public Sub Imagem_RetratoPaisagemEspecialEAviso()
        ' 3 x 2 dots, dark at the top left and the bottom right.
        Dim bmp As String = Path.Combine(PastaTemporaria(), "logo.bmp")
        ' A tiny bitmap keeps each expected raster to a few bytes.
        Using imagem As New Bitmap(3, 2)
            For x As Integer = 0 To 2
                For y As Integer = 0 To 1
                    imagem.SetPixel(x, y, If((x = 0 AndAlso y = 0) OrElse (x = 2 AndAlso y = 1), Color.Black, Color.White))
                Next
            Next
            imagem.Save(bmp, Imaging.ImageFormat.Bmp)
        End Using
        Using f = Abrir(Of FormMP2032)()
            Dim porta As String = Saida("USB")
            Conectar(f, "USB")
            Controle(Of TextBox)(f, "txtCaminhoImg").Text = bmp
            ' With no mode chosen the click only warns, and no bytes are sent.
            Assert.Equal({"Selecione o modo de impressão!!!"}, Clicar(f, "btnImpImg"))
            Marcar(f, "radioButtonRetrato")
            Clicar(f, "btnImpImg")
            Marcar(f, "radioButtonPaisagem")
            Clicar(f, "btnImpImg")
            Controle(Of TextBox)(f, "txtCaminhoImgEspecial").Text = bmp
            Controle(Of TextBox)(f, "txtEscalaX").Text = "200"
            Controle(Of TextBox)(f, "txtAnguloImgEsp").Text = "180"
            Clicar(f, "btnImpImgEspecial")
            ' Each image is a raster block. After the header come two low-byte-first pairs, the
            ' width in bytes and then the height in rows, followed by one byte per row with the
            ' leftmost dot in the high bit.
            Dim gs As String = ChrW(29) & "v0" & ChrW(0)
            ' Portrait is 1 byte wide and 2 rows: 0x80 for the dot at x 0 and 0x20 for the dot at
            ' x 2. Landscape turns this into 3 rows: 0x40, 0, 0x80. The special print scales x by
            ' 200 to 6 dots and turns 180 degrees, so the rows become 0xC0 (dots 0 and 1) and 0x0C
            ' (dots 4 and 5).
            Assert.Equal(gs & ChrW(1) & ChrW(0) & ChrW(2) & ChrW(0) & ChrW(&H80) & ChrW(&H20) &
                         gs & ChrW(1) & ChrW(0) & ChrW(3) & ChrW(0) & ChrW(&H40) & ChrW(0) & ChrW(&H80) &
                         gs & ChrW(1) & ChrW(0) & ChrW(2) & ChrW(0) & ChrW(&HC0) & ChrW(&HC), LerBytes(porta))
        End Using
    End Sub

    <Fact>
    Public Sub Testes_ComandosEspeciaisEArquivoTexto()
        Dim txt As String = Path.Combine(PastaTemporaria(), "cupom.txt")
        File.WriteAllText(txt, "Cupom de teste" & vbCrLf)
        Using f = Abrir(Of FormMP2032)()
            Dim porta As String = Saida("USB")
            Conectar(f, "USB")
            ' With no command chosen the click only warns.
            Assert.Equal({"Selecione um comando!!!!"}, Clicar(f, "btnComandoEspecial"))
            Marcar(f, "radioButtonAbrirGaveta")
            Clicar(f, "btnComandoEspecial")
            ' The drawer bytes are checked right after their click and then again as the start of
            ' the full output below, since LerBytes returns everything written so far.
            Assert.Equal(Esc & "v" & ChrW(&H8C), LerBytes(porta))
            ' Line feed, partial guillotine and full guillotine add vbCrLf, Esc "m" and Esc "w" in
            ' that order, before the file's text.
            For Each comando As String In {"radioButtonSaltoLinha", "radioButtonGuilhotinhaParcial", "radioButtonGuilhotinhaTotal"}
                Marcar(f, comando)
                Clicar(f, "btnComandoEspecial")
            Next
            Controle(Of TextBox)(f, "txtCaminhoArquivo").Text = txt
            Clicar(f, "btnImprimirArquivo")
            Assert.Equal(Esc & "v" & ChrW(&H8C) & vbCrLf & Esc & "m" & Esc & "w" & "Cupom de teste" & vbCrLf, LerBytes(porta))
        End Using
    End Sub

    <Fact>
    Public Sub Cupons_ImprimemComOsEstilosSalvosESalvamOsNovos()
        ' Saved styles for the order (Pedido) and standard (Padrao) receipts. The form loads them
        ' into its controls, and both receipt prints follow them.
        Estilos("CabtLetraPedido=3", "CabItalicoPedido=1", "CorptLetraPedido=2", "RodtLetraPedido=1", "RodEnfatizadoPedido=1",
                "CabTLetraPadrao=1", "CabSublinhadoPadaro=1", "CorpTLetraPadao=3", "RodTLetraPadrao=2", "RodExpandidoPadrao=1")
        ' Each section sits between lines of 40 dashes, and each text is followed by two line
        ' breaks.
        Dim linha As String = New String("-"c, 40) & vbCrLf, par As String = vbCrLf & vbCrLf
        Using f = Abrir(Of FormMP2032)()
            Dim porta As String = Saida("USB")
            Conectar(f, "USB")
            Controle(Of TextBox)(f, "txtCabecalho").Text = "Cab"
            Controle(Of TextBox)(f, "txtcorpo").Text = "Corpo"
            Controle(Of TextBox)(f, "txtrodape").Text = "Rod"
            Clicar(f, "btnImprimirCupom")
            Clicar(f, "btnImpressaoPadrao")
            ' The order receipt and the standard receipt come out back to back, each as header,
            ' body and footer with their own style arguments, each ending with Esc "w".
            Assert.Equal(linha & Formatado(3, 1, 0, 0, 0, "Cab" & par) & linha & Formatado(2, 0, 0, 0, 0, "Corpo" & par) & linha &
                         Formatado(1, 0, 0, 0, 1, "Rod" & par) & linha & Esc & "w" &
                         Formatado(1, 0, 1, 0, 0, "Cab" & par) & linha & Formatado(3, 0, 0, 0, 0, "Corpo" & par) & linha &
                         Formatado(2, 0, 0, 1, 0, "Rod" & par) & linha & Esc & "w", LerBytes(porta))
            ' Saving changes only the receipt whose button is clicked: the order header size
            ' becomes "2" and its italic "0", the standard body size becomes "2", and the footer
            ' values set by Estilos stay "1".
            Marcar(f, "radCabNomal")
            Controle(Of CheckBox)(f, "ckbxCabItalico").Checked = False
            Clicar(f, "btnSalvarCupomPedido")
            Marcar(f, "radCorpNormalPadrao")
            Clicar(f, "btnSalvarImpPadrao")
            Assert.Equal({"2", "0", "1", "2", "1"}, {My.Settings.CabtLetraPedido, My.Settings.CabItalicoPedido, My.Settings.RodEnfatizadoPedido,
                                                     My.Settings.CorpTLetraPadao, My.Settings.RodExpandidoPadrao})
            Clicar(f, "btnCancelar")
            ' Cancel disposes the form.
            Assert.True(f.IsDisposed)
        End Using
        ' A second form shows the saved choices, so saving reached the stored settings.
        Using outra = Abrir(Of FormMP2032)()
            Assert.True(Controle(Of RadioButton)(outra, "radCabNomal").Checked)
            Assert.False(Controle(Of CheckBox)(outra, "ckbxCabItalico").Checked)
            Assert.True(Controle(Of RadioButton)(outra, "radCorpNormalPadrao").Checked)
        End Using
    End Sub
End Class
