' Lets the user send one of several fixed command strings to the printer, print a three-section
' coupon (header, body, footer) from either the Pedido or the Padrao set of controls, and store
' each set's formatting choices in My.Settings. Each print handler reads a radio group into a size
' code from 1 to 3 and four check boxes into 0 or 1 flags per section. It then passes these with
' the section's text to Imprimir_Cupom_Configurado, which forwards them to fn2032.FormataTX.
' Separator lines go out through fn2032.BematechTX between sections, and
' fn2032.AcionaGuilhotina(1) is always the last call. The two Salvar methods map the same controls
' to the same codes but write them to settings instead of printing. Every printer call stores its
' result in the shared iRetorno, which each later call overwrites.
Partial Public Class FormMP2032
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The radio buttons are tested in this order and only the first checked one is sent. With none
    ''' checked, nothing reaches the printer and a message is shown instead. Each branch passes its
    ''' string together with that string's own length, so ComandoTX receives counts of 3, 2, 2 and 2
    ''' for the four options.
    ''' </summary>
    Private Sub btnComandoEspecial_Click(sender As Object, e As EventArgs) Handles btnComandoEspecial.Click
        If radioButtonAbrirGaveta.Checked = True Then
            Dim abrirGaveta1, abrirGaveta2, abrirGaveta3 As Integer
            abrirGaveta1 = &H1B
            abrirGaveta2 = &H76
            abrirGaveta3 = &H8C
            ' Convert.ToChar turns each integer into the character with that code point, so the
            ' string carries exactly these three values in this order.
            Dim bytes As Char() = {
                Convert.ToChar(abrirGaveta1),
                Convert.ToChar(abrirGaveta2),
                Convert.ToChar(abrirGaveta3)
            }
            Dim ContString = New String(bytes)
            iRetorno = fn2032.ComandoTX(ContString, ContString.Length)
        ElseIf radioButtonSaltoLinha.Checked = True Then
            Dim ContString As String
            ' vbCrLf is two characters, so the length passed below is 2.
            ContString = vbCrLf
            iRetorno = fn2032.ComandoTX(ContString, ContString.Length)
        ElseIf radioButtonGuilhotinhaParcial.Checked = True Then
            Dim guilhotinhaParcial, guilhotinhaParcial2 As Integer
            guilhotinhaParcial = &H1B
            guilhotinhaParcial2 = &H6D
            Dim bytes As Char() = {
                Convert.ToChar(guilhotinhaParcial),
                Convert.ToChar(guilhotinhaParcial2)
            }
            Dim ContString = New String(bytes)
            iRetorno = fn2032.ComandoTX(ContString, ContString.Length)
        ElseIf radioButtonGuilhotinhaTotal.Checked = True Then
            Dim guilhotinhatotal1, guilhotinhatotal2 As Integer
            guilhotinhatotal1 = &H1B
            guilhotinhatotal2 = &H77
            Dim bytes As Char() = {
                Convert.ToChar(guilhotinhatotal1),
                Convert.ToChar(guilhotinhatotal2)
            }
            Dim ContString = New String(bytes)
            iRetorno = fn2032.ComandoTX(ContString, ContString.Length)
        Else
            MessageBox.Show("Selecione um comando!!!!")
        End If

    End Sub
    ''' <summary>
    ''' Dispose releases the form and its controls, which closes it; no printer call is made here.
    ''' </summary>
    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Prints the coupon from the Pedido controls in a fixed order: separator, header, separator,
    ''' body, separator, footer, separator, then the cut.
    ''' </summary>
    Private Sub btnImprimirCupom_Click(sender As Object, e As EventArgs) Handles btnImprimirCupom.Click

        ' All five start at 1. The four flags are always reassigned below, but TLetra keeps its
        ' value when no radio button in a group is checked. An empty header group therefore prints
        ' with 1, and an empty body or footer group reuses the previous section's size.
        Dim TLetra, italico, sublinhado, expandido, enfatizado As Integer
        TLetra = 1
        italico = 1
        sublinhado = 1
        expandido = 1
        enfatizado = 1

        ' Comprimido, Normal and Elite map to 1, 2 and 3. SalvarConfiguracaoCupomPedidoMP2032
        ' writes the same codes, so the saved values match what is printed.
        If radCabComprimido.Checked = True Then
            TLetra = 1
        ElseIf radCabNomal.Checked = True Then
            TLetra = 2
        ElseIf radCabElite.Checked = True Then
            TLetra = 3
        End If
        ' Each check box becomes 1 when checked and 0 otherwise, for the matching FormataTX
        ' argument.
        If ckbxCabItalico.Checked = True Then
            italico = 1
        Else
            italico = 0
        End If
        If ckbxCabSblinhado.Checked = True Then
            sublinhado = 1
        Else
            sublinhado = 0
        End If
        If ckbxCabExpandido.Checked = True Then
            expandido = 1
        Else
            expandido = 0
        End If
        If ckbxCabEnfatizado.Checked = True Then
            enfatizado = 1
        Else
            enfatizado = 0
        End If

        ' The separator is 40 dashes plus CR LF, sent as plain text through BematechTX rather than
        ' through FormataTX, so no section formatting is applied to it.
        iRetorno = fn2032.BematechTX("----------------------------------------" + vbCrLf)
        Imprimir_Cupom_Configurado(TLetra, italico, sublinhado, expandido, enfatizado, txtCabecalho.Text)
        iRetorno = fn2032.BematechTX("----------------------------------------" + vbCrLf)

        ' Body values overwrite the header values held in the same variables; the header has
        ' already been sent, so reusing them does not change it.
        If radCorpComprimido.Checked = True Then
            TLetra = 1
        ElseIf radCorpNomal.Checked = True Then
            TLetra = 2
        ElseIf radCorpElite.Checked = True Then
            TLetra = 3
        End If
        If ckbxCorpItalico.Checked = True Then
            italico = 1
        Else
            italico = 0
        End If
        If ckbxCorpSublinhado.Checked = True Then
            sublinhado = 1
        Else
            sublinhado = 0
        End If
        If ckbxCorpExpandido.Checked = True Then
            expandido = 1
        Else
            expandido = 0
        End If
        If ckbxCorpEnfatizado.Checked = True Then
            enfatizado = 1
        Else
            enfatizado = 0
        End If

        Imprimir_Cupom_Configurado(TLetra, italico, sublinhado, expandido, enfatizado, txtcorpo.Text)
        iRetorno = fn2032.BematechTX("----------------------------------------" + vbCrLf)

        ' Footer choices are read the same way, again reusing the variables and keeping the body's
        ' TLetra if no footer radio button is checked.
        If radRodComprimido.Checked = True Then
            TLetra = 1
        ElseIf radRodNomal.Checked = True Then
            TLetra = 2
        ElseIf radRodElite.Checked = True Then
            TLetra = 3
        End If
        If ckbxRodItalico.Checked = True Then
            italico = 1
        Else
            italico = 0
        End If
        If ckbxRodSublinhado.Checked = True Then
            sublinhado = 1
        Else
            sublinhado = 0
        End If
        If ckbxRodExpandido.Checked = True Then
            expandido = 1
        Else
            expandido = 0
        End If
        If ckbxRodEnfatizado.Checked = True Then
            enfatizado = 1
        Else
            enfatizado = 0
        End If
        Imprimir_Cupom_Configurado(TLetra, italico, sublinhado, expandido, enfatizado, txtrodape.Text)
        iRetorno = fn2032.BematechTX("----------------------------------------" + vbCrLf)

        ' The cut comes only after the final separator, so all section text and separators are
        ' sent before it.
        iRetorno = fn2032.AcionaGuilhotina(1)

    End Sub

    ''' <summary>
    ''' The parameters have no declared type, so they arrive as Object and are handed to FormataTX
    ''' as received.
    ''' </summary>
    Private Sub Imprimir_Cupom_Configurado(tLetra, italico, sublinhado, expandido, enfatizado, Conteudo_Impressao)
        ' In Visual Basic, + binds tighter than &, so the text is first joined with vbCr and then
        ' with vbLf, vbCr and vbLf. For "ABC" the string sent is ABC followed by CR LF CR LF,
        ' seven characters in all.
        iRetorno = fn2032.FormataTX(Conteudo_Impressao + vbCr & vbLf & vbCr & vbLf, tLetra, italico, sublinhado, expandido, enfatizado)
    End Sub

    ''' <summary>
    ''' Only saves the Pedido control states; nothing is printed.
    ''' </summary>
    Private Sub btnSalvarCupomPedido_Click(sender As Object, e As EventArgs) Handles btnSalvarCupomPedido.Click
        SalvarConfiguracaoCupomPedidoMP2032()
    End Sub

    ''' <summary>
    ''' Follows the same sequence as btnImprimirCupom_Click, but reads the Padrao controls and sends
    ''' no separator before the header, so output starts directly with the header text. The section
    ''' texts still come from the same txtCabecalho, txtcorpo and txtrodape boxes.
    ''' </summary>
    Private Sub btnImpressaoPadrao_Click(sender As Object, e As EventArgs) Handles btnImpressaoPadrao.Click

        ' Uses the same defaults and the same carry-over of TLetra between sections as the Pedido
        ' handler.
        Dim TLetra, italico, sublinhado, expandido, enfatizado As Integer
        TLetra = 1
        italico = 1
        sublinhado = 1
        expandido = 1
        enfatizado = 1

        If radCabComprimidoPadao.Checked = True Then
            TLetra = 1
        ElseIf radCabNormalPadao.Checked = True Then
            TLetra = 2
        ElseIf radCabElitePadrao.Checked = True Then
            TLetra = 3
        End If
        If ckbxCabItalicoPadrao.Checked = True Then
            italico = 1
        Else
            italico = 0
        End If
        If ckbxCabSublinhadoPadaro.Checked = True Then
            sublinhado = 1
        Else
            sublinhado = 0
        End If
        If ckbxCabExpandidoPadao.Checked = True Then
            expandido = 1
        Else
            expandido = 0
        End If
        If ckbxCabEnfatizadoPadrao.Checked = True Then
            enfatizado = 1
        Else
            enfatizado = 0
        End If

        Imprimir_Cupom_Configurado(TLetra, italico, sublinhado, expandido, enfatizado, txtCabecalho.Text)
        iRetorno = fn2032.BematechTX("----------------------------------------" + vbCrLf)

        ' Body size and flags come from the Padrao body controls and replace the header values
        ' just sent.
        If radCorpComprimidoPadao.Checked = True Then
            TLetra = 1
        ElseIf radCorpNormalPadrao.Checked = True Then
            TLetra = 2
        ElseIf radCorpElitePadao.Checked = True Then
            TLetra = 3
        End If
        If ckbxCorpItalicoPadrao.Checked = True Then
            italico = 1
        Else
            italico = 0
        End If
        If ckbxCorpSublinhadoPadao.Checked = True Then
            sublinhado = 1
        Else
            sublinhado = 0
        End If
        If ckbxCorpExpandidoPadao.Checked = True Then
            expandido = 1
        Else
            expandido = 0
        End If
        If ckbxCorpEnfatizadoPadrao.Checked = True Then
            enfatizado = 1
        Else
            enfatizado = 0
        End If

        Imprimir_Cupom_Configurado(TLetra, italico, sublinhado, expandido, enfatizado, txtcorpo.Text)
        iRetorno = fn2032.BematechTX("----------------------------------------" + vbCrLf)

        ' As in the other sections, an unchecked footer radio group leaves TLetra at the body's
        ' value.
        If radRodComprimidoPadrao.Checked = True Then
            TLetra = 1
        ElseIf radRodNormalPadao.Checked = True Then
            TLetra = 2
        ElseIf radRodElitePadrao.Checked = True Then
            TLetra = 3
        End If
        If ckbxRodItalicoPadao.Checked = True Then
            italico = 1
        Else
            italico = 0
        End If
        If ckbxRodSublinhadoPadao.Checked = True Then
            sublinhado = 1
        Else
            sublinhado = 0
        End If
        If ckbxRodExpandidoPadrao.Checked = True Then
            expandido = 1
        Else
            expandido = 0
        End If
        If ckbxRodEnfatizadoPadrao.Checked = True Then
            enfatizado = 1
        Else
            enfatizado = 0
        End If

        Imprimir_Cupom_Configurado(TLetra, italico, sublinhado, expandido, enfatizado, txtrodape.Text)
        iRetorno = fn2032.BematechTX("----------------------------------------" + vbCrLf)

        iRetorno = fn2032.AcionaGuilhotina(1)

    End Sub

    ''' <summary>
    ''' Only saves the Padrao control states; nothing is printed.
    ''' </summary>
    Private Sub btnSalvarImpPadrao_Click(sender As Object, e As EventArgs) Handles btnSalvarImpPadrao.Click

        SalvarConfiguracaoCupomPadraoMP2032()

    End Sub

    ''' <summary>
    ''' Copies each Padrao control state into My.Settings with the codes the print handler uses: 1
    ''' to 3 for the size group and 1 or 0 for each check box. When no radio button in a group is
    ''' checked, that section's TLetra setting keeps its earlier value. The method only assigns
    ''' values and calls no Save itself.
    ''' </summary>
    Private Sub SalvarConfiguracaoCupomPadraoMP2032()
        If (radCabComprimidoPadao.Checked = True) Then
            My.Settings.CabTLetraPadrao = 1
        ElseIf (radCabNormalPadao.Checked = True) Then
            My.Settings.CabTLetraPadrao = 2
        ElseIf (radCabElitePadrao.Checked = True) Then
            My.Settings.CabTLetraPadrao = 3
        End If
        If (ckbxCabItalicoPadrao.Checked = True) Then
            My.Settings.CabItalicoPadrao = 1
        Else
            My.Settings.CabItalicoPadrao = 0
        End If
        If (ckbxCabSublinhadoPadaro.Checked = True) Then
            My.Settings.CabSublinhadoPadaro = 1
        Else
            My.Settings.CabSublinhadoPadaro = 0
        End If
        If (ckbxCabExpandidoPadao.Checked = True) Then
            My.Settings.CabExpandidoPadao = 1
        Else
            My.Settings.CabExpandidoPadao = 0
        End If
        If (ckbxCabEnfatizadoPadrao.Checked = True) Then
            My.Settings.CabEnfatizadoPadrao = 1
        Else
            My.Settings.CabEnfatizadoPadrao = 0
        End If

        ' Body settings are filled from the Padrao body controls, with the same 1 to 3 and 0 or 1
        ' mapping as the header.
        If (radCorpComprimidoPadao.Checked = True) Then
            My.Settings.CorpTLetraPadao = 1
        ElseIf (radCorpNormalPadrao.Checked = True) Then
            My.Settings.CorpTLetraPadao = 2
        ElseIf (radCorpElitePadao.Checked = True) Then
            My.Settings.CorpTLetraPadao = 3
        End If
        If (ckbxCorpItalicoPadrao.Checked = True) Then
            My.Settings.CorpItalicoPadrao = 1
        Else
            My.Settings.CorpItalicoPadrao = 0
        End If
        If (ckbxCorpSublinhadoPadao.Checked = True) Then
            My.Settings.CorpSublinhadoPadao = 1
        Else
            My.Settings.CorpSublinhadoPadao = 0
        End If
        If (ckbxCorpExpandidoPadao.Checked = True) Then
            My.Settings.CorpExpandidoPadao = 1
        Else
            My.Settings.CorpExpandidoPadao = 0
        End If
        If (ckbxCorpEnfatizadoPadrao.Checked = True) Then
            My.Settings.CorpEnfatizadoPadrao = 1
        Else
            My.Settings.CorpEnfatizadoPadrao = 0
        End If


        ' Footer settings follow the same mapping; the setting names are used exactly as declared.
        If (radRodComprimidoPadrao.Checked = True) Then
            My.Settings.RodTLetraPadrao = 1
        ElseIf (radRodNormalPadao.Checked = True) Then
            My.Settings.RodTLetraPadrao = 2
        ElseIf (radRodElitePadrao.Checked = True) Then
            My.Settings.RodTLetraPadrao = 3
        End If
        If (ckbxRodItalicoPadao.Checked = True) Then
            My.Settings.RodItalicoPadao = 1
        Else
            My.Settings.RodItalicoPadao = 0
        End If
        If (ckbxRodSublinhadoPadao.Checked = True) Then
            My.Settings.RodSublinhadoPadao = 1
        Else
            My.Settings.RodSublinhadoPadao = 0
        End If
        If (ckbxRodExpandidoPadrao.Checked = True) Then
            My.Settings.RodExpandidoPadrao = 1
        Else
            My.Settings.RodExpandidoPadrao = 0
        End If
        If (ckbxRodEnfatizadoPadrao.Checked = True) Then
            My.Settings.RodEnfatizadoPadrao = 1
        Else
            My.Settings.RodEnfatizadoPadrao = 0
        End If

    End Sub


    ''' <summary>
    ''' The Pedido counterpart of SalvarConfiguracaoCupomPadraoMP2032. It reads the same controls
    ''' btnImprimirCupom_Click prints from and writes the Pedido settings with the same codes,
    ''' leaving a section's tLetra setting unchanged when its radio group has nothing checked.
    ''' </summary>
    Private Sub SalvarConfiguracaoCupomPedidoMP2032()
        If (radCabComprimido.Checked = True) Then
            My.Settings.CabtLetraPedido = 1
        ElseIf (radCabNomal.Checked = True) Then
            My.Settings.CabtLetraPedido = 2
        ElseIf (radCabElite.Checked = True) Then
            My.Settings.CabtLetraPedido = 3
        End If
        If (ckbxCabItalico.Checked = True) Then
            My.Settings.CabItalicoPedido = 1
        Else
            My.Settings.CabItalicoPedido = 0
        End If
        If (ckbxCabSblinhado.Checked = True) Then
            My.Settings.CabSublinhadoPedido = 1
        Else
            My.Settings.CabSublinhadoPedido = 0
        End If
        If (ckbxCabExpandido.Checked = True) Then
            My.Settings.CabExpandidoPedido = 1
        Else
            My.Settings.CabExpandidoPedido = 0
        End If
        If (ckbxCabEnfatizado.Checked = True) Then
            My.Settings.CabEnfatizadoPedido = 1
        Else
            My.Settings.CabEnfatizadoPedido = 0
        End If

        If (radCorpComprimido.Checked = True) Then
            My.Settings.CorptLetraPedido = 1
        ElseIf (radCorpNomal.Checked = True) Then
            My.Settings.CorptLetraPedido = 2
        ElseIf (radCorpElite.Checked = True) Then
            My.Settings.CorptLetraPedido = 3
        End If
        If (ckbxCorpItalico.Checked = True) Then
            My.Settings.CorpItalicoPedido = 1
        Else
            My.Settings.CorpItalicoPedido = 0
        End If
        If (ckbxCorpSublinhado.Checked = True) Then
            My.Settings.CorpSublinhadoPedido = 1
        Else
            My.Settings.CorpSublinhadoPedido = 0
        End If
        If (ckbxCorpExpandido.Checked = True) Then
            My.Settings.CorpExpandidoPedido = 1
        Else
            My.Settings.CorpExpandidoPedido = 0
        End If
        If (ckbxCorpEnfatizado.Checked = True) Then
            My.Settings.CorpEnfatizadoPedido = 1
        Else
            My.Settings.CorpEnfatizadoPedido = 0
        End If


        ' The footer group is handled like the header and body, and ends the method without any
        ' further call.
        If (radRodComprimido.Checked = True) Then
            My.Settings.RodtLetraPedido = 1
        ElseIf (radRodNomal.Checked = True) Then
            My.Settings.RodtLetraPedido = 2
        ElseIf (radRodElite.Checked = True) Then
            My.Settings.RodtLetraPedido = 3
        End If
        If (ckbxRodItalico.Checked = True) Then
            My.Settings.RodItalicoPedido = 1
        Else
            My.Settings.RodItalicoPedido = 0
        End If
        If (ckbxRodSublinhado.Checked = True) Then
            My.Settings.RodSublinhadoPedido = 1
        Else
            My.Settings.RodSublinhadoPedido = 0
        End If
        If (ckbxRodExpandido.Checked = True) Then
            My.Settings.RodExpandidoPedido = 1
        Else
            My.Settings.RodExpandidoPedido = 0
        End If
        If (ckbxRodEnfatizado.Checked = True) Then
            My.Settings.RodEnfatizadoPedido = 1
        Else
            My.Settings.RodEnfatizadoPedido = 0
        End If
    End Sub

End Class
