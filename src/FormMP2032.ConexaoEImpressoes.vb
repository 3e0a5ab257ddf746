' Drives a printer test screen through fn2032 calls. Loading fills the model and port lists.
' Picking a model sends its code to ConfiguraModeloImpressora and enables the port list, and
' picking a port enables OK, which opens the port and reports success for a positive return. The
' other handlers turn radio buttons, check boxes and text boxes into integer codes, text or file
' paths for the print, cut, barcode and bitmap calls. Every call writes its result into the shared
' iRetorno field, and each call overwrites the last one; only btnOk_Click inspects it.
Partial Public Class FormMP2032
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents lets the Handles clauses below bind to these controls; this option and the next
    ''' feed posicaoCaracteres in btnConfiguraCodBarras_Click_1.
    ''' </summary>
    Private WithEvents radioButtonAcimaCod As RadioButton
    Private WithEvents radioButtonNaoImprimir As RadioButton
    Private WithEvents tabPage3 As TabPage
    Private WithEvents groupBox14 As GroupBox
    Private WithEvents btnImpImgEspecial As Button
    Private WithEvents groupBox16 As GroupBox
    Private WithEvents txtAnguloImgEsp As TextBox
    Private WithEvents groupBox15 As GroupBox
    Private WithEvents txtEscalaY As TextBox
    Private WithEvents label8 As Label
    Private WithEvents txtEscalaX As TextBox
    Private WithEvents label7 As Label
    Private WithEvents btnCarregaImgEspecial As Button
    Private WithEvents txtCaminhoImgEspecial As TextBox
    Private WithEvents label6 As Label
    Private WithEvents groupBox12 As GroupBox
    Private WithEvents btnImpImg As Button
    Private WithEvents groupBox13 As GroupBox
    Private WithEvents radioButtonPaisagem As RadioButton
    Private WithEvents radioButtonRetrato As RadioButton
    Private WithEvents btnCarregarImgBmp As Button
    Private WithEvents txtCaminhoImg As TextBox
    Private WithEvents label5 As Label
    Private WithEvents btnImpressaoTestes As TabPage
    Private WithEvents groupBox18 As GroupBox
    Private WithEvents btnImprimirArquivo As Button
    ''' <summary>
    ''' Its Click handler, button3_Click, fills txtCaminhoArquivo with the path of a chosen text
    ''' file.
    ''' </summary>
    Private WithEvents button3 As Button
    Private WithEvents txtCaminhoArquivo As TextBox
    Private WithEvents groupBox17 As GroupBox
    Private WithEvents btnComandoEspecial As Button
    Private WithEvents radioButtonGuilhotinhaParcial As RadioButton
    Private WithEvents radioButtonGuilhotinhaTotal As RadioButton
    Private WithEvents radioButtonSaltoLinha As RadioButton
    Private WithEvents radioButtonAbrirGaveta As RadioButton

    Private Sub btnOk_Click(sender As System.Object, e As System.EventArgs) Handles btnOk.Click
        Try
            ' ETHERNET is the only entry whose argument comes from the IP box; every other entry,
            ' such as COM1, USB or LPT2, is passed to IniciaPorta as the port name itself.
            Select Case cbPorta.SelectedItem.ToString()

                Case "ETHERNET"
                    iRetorno = fn2032.IniciaPorta(txtIpImpressora.Text)

                Case Else
                    iRetorno = fn2032.IniciaPorta(cbPorta.SelectedItem.ToString())

            End Select

            ' Only a strictly positive return counts as connected, so 0 or any negative value
            ' shows the failure box. For example, a return of 1 shows the success box.
            If Not (iRetorno > 0) Then
                MessageBox.Show("Não foi possível conectar com a impressora!!!")
            Else
                MessageBox.Show("Impressora conectada!!!")
            End If
        Catch ex As Exception
            ' Any exception raised in the Try lands here and shows this same message, whatever its
            ' cause.
            MessageBox.Show("Não foi possível encontar a DLL MP2032!!!")
        End Try

    End Sub

    Public Sub Centralizar_Form()
        ' Maximizing first makes Width the maximized width, which the centering formula below
        ' depends on.
        WindowState = FormWindowState.Maximized

        ' Subtracts both side borders and the control's width from the form width, then halves the
        ' rest. For example, Width 1024, border 4 and control 600 give (1024 - 8 - 600) / 2 = 208.
        ' CInt rounds a .5 result to the nearest even integer.
        Centralizar.Left = CInt((Width - SystemInformation.FrameBorderSize.Width * 2 - Centralizar.Width) / 2)

        Centralizar.Visible = True

    End Sub

    Private Sub FormMP2032_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' These strings must match the Case labels in cbModeloImp_SelectedIndexChanged_1 exactly,
        ' because that handler selects the model code by text comparison.
        cbModeloImp.Items.Add("MP 20 CI")
        cbModeloImp.Items.Add("MP 20 MI")
        cbModeloImp.Items.Add("MP 20 TH")
        cbModeloImp.Items.Add("MP 2000 CI")
        cbModeloImp.Items.Add("MP 2000 TH")
        cbModeloImp.Items.Add("MP 2100 TH")
        cbModeloImp.Items.Add("MP 2500 TH")
        cbModeloImp.Items.Add("MP 4000 TH")
        cbModeloImp.Items.Add("MP 4200 TH")

        ' ETHERNET must keep this exact spelling, because btnOk_Click and
        ' cbPorta_SelectedIndexChanged compare against it.
        cbPorta.Items.Add("USB")
        cbPorta.Items.Add("COM1")
        cbPorta.Items.Add("COM2")
        cbPorta.Items.Add("COM3")
        cbPorta.Items.Add("COM4")
        cbPorta.Items.Add("COM10")
        cbPorta.Items.Add("LPT1")
        cbPorta.Items.Add("LPT2")
        cbPorta.Items.Add("LPT3")
        cbPorta.Items.Add("ETHERNET")

        CarregarConfiguracaoTamanhoImpressoes()
        ' Centering runs last, so it measures the form after the lists are filled.
        Centralizar_Form()
    End Sub

    Private Sub cbModeloImp_SelectedIndexChanged_1(sender As System.Object, e As System.EventArgs) Handles cbModeloImp.SelectedIndexChanged
        Try
            ' Several models share a code: MP 20 CI and MP 20 MI both send 1, and four models send
            ' 0. The last three each get their own value. The codes are passed exactly as written.
            Select Case cbModeloImp.SelectedItem.ToString()
                Case "MP 20 CI"
                    iRetorno = fn2032.ConfiguraModeloImpressora(1)

                Case "MP 20 MI"
                    iRetorno = fn2032.ConfiguraModeloImpressora(1)

                Case "MP 20 TH"
                    iRetorno = fn2032.ConfiguraModeloImpressora(0)

                Case "MP 2000 CI"
                    iRetorno = fn2032.ConfiguraModeloImpressora(0)

                Case "MP 2000 TH"
                    iRetorno = fn2032.ConfiguraModeloImpressora(0)

                Case "MP 2100 TH"
                    iRetorno = fn2032.ConfiguraModeloImpressora(0)

                Case "MP 2500 TH"
                    iRetorno = fn2032.ConfiguraModeloImpressora(8)

                Case "MP 4000 TH"
                    iRetorno = fn2032.ConfiguraModeloImpressora(5)


                Case "MP 4200 TH"
                    iRetorno = fn2032.ConfiguraModeloImpressora(7)

            End Select
        Catch ex As Exception
        End Try
        ' Runs even when the configuration call throws, because the empty Catch above swallows the
        ' exception. This line is what unlocks port selection once a model is chosen.
        cbPorta.Enabled = True
    End Sub

    Private Sub cbPorta_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbPorta.SelectedIndexChanged
        If (cbPorta.SelectedItem.ToString() = "ETHERNET") Then
            ' Shows the box whose text btnOk_Click passes to IniciaPorta for ETHERNET.
            txtIpImpressora.Visible = True
        End If
        ' Because OK is enabled only here, a connection can be attempted only after a port has
        ' been picked.
        btnOk.Enabled = True
    End Sub

    Private Sub btnImprimirTextoSimples_Click(sender As System.Object, e As System.EventArgs) Handles btnImprimirTextoSimples.Click
        ' A CRLF is appended so that each click ends its text with a line break.
        iRetorno = fn2032.BematechTX(txtTextoSimples.Text + vbCrLf)
    End Sub

    Private Sub btnImprimirFormatado_Click(sender As System.Object, e As System.EventArgs) Handles btnImprimirFormatado.Click
        Dim tipoLetra As Integer = 1
        Dim italico As Integer = 1
        Dim sublinhado As Integer = 1
        Dim expandido As Integer = 1
        Dim enfatizado As Integer = 1

        ' Font codes are Comprimido 1, Normal 2 and Elite 3. If none is checked, the initial 1
        ' stays.
        If (radioButtonComprimido.Checked = True) Then
            tipoLetra = 1
        ElseIf (radioButtonNormal.Checked = True) Then
            tipoLetra = 2
        ElseIf (radioButtonElite.Checked = True) Then
            tipoLetra = 3
        End If

        ' Each style flag becomes 0 or 1 through its If/Else pair, so the initial 1s above are
        ' always overwritten.
        If (checkBoxItalico.Checked = True) Then
            italico = 1
        Else
            italico = 0
        End If

        If (checkBoxSublinhado.Checked = True) Then
            sublinhado = 1
        Else
            sublinhado = 0
        End If

        If (checkBoxExpandido.Checked = True) Then
            expandido = 1
        Else
            expandido = 0
        End If

        If (checkBoxEnfatizado.Checked = True) Then
            enfatizado = 1
        Else
            enfatizado = 0
        End If


        ' Two CRLFs follow the text. For example, Normal with only italic and bold checked gives
        ' FormataTX(text, 2, 1, 0, 0, 1).
        iRetorno = fn2032.FormataTX(txtTextoFormatado.Text + vbCrLf + vbCrLf, tipoLetra, italico, sublinhado, expandido, enfatizado)
    End Sub

    Private Sub btnCortarPapel_Click(sender As System.Object, e As System.EventArgs) Handles btnCortarPapel.Click
        ' A total cut sends 1 and a partial cut sends 0. With neither checked, no cut is sent and
        ' a prompt appears.
        If (radioButtonCorteTotal.Checked = True) Then
            iRetorno = fn2032.AcionaGuilhotina(1)
        ElseIf (radioButtonCorteParcial.Checked = True) Then
            iRetorno = fn2032.AcionaGuilhotina(0)
        Else
            MessageBox.Show("Seleciona uma opção de corte!!!")
        End If
    End Sub

    Private Sub btnCaracterAcentuado_Click(sender As System.Object, e As System.EventArgs) Handles btnCaracterAcentuado.Click
        ' Fills the plain-text box with accented letters and symbols, ready to be printed with
        ' btnImprimirTextoSimples.
        txtTextoSimples.Text = "ãâéè?;:/{}[]ª|','.<>!@#$%¨&*()_+="
    End Sub

#Region "Código de barras"
    Private Sub btnConfiguraCodBarras_Click_1(sender As System.Object, e As System.EventArgs) Handles btnConfiguraCodBarras.Click
        Dim altura As Integer = 0
        Dim margem As Integer = 0
        Dim larguraBarra As Integer = 0
        Dim posicaoCaracteres As Integer = 0
        Dim tipodeFonte As Integer = 0

        ' Convert.ToInt32 throws FormatException for non-numeric text and OverflowException
        ' outside the Int32 range. Nothing in this handler catches either one.
        altura = Convert.ToInt32(txtAltura.Text)
        margem = Convert.ToInt32(txtMargem.Text)

        ' Thin, medium and thick bars map to 0, 1 and 2.
        If (radioButtonBarrasFinas.Checked = True) Then
            larguraBarra = 0
        ElseIf (radioButtonBarrasMedias.Checked = True) Then
            larguraBarra = 1
        ElseIf (radioButtonBarrasGrossas.Checked = True) Then
            larguraBarra = 2
        Else
            MessageBox.Show("Selecione uma espessura para as barras")
        End If

        If (radioButtonNaoImprimir.Checked = True) Then
            'Não imprime os caracteres do código de barras
            posicaoCaracteres = 0
        ElseIf (radioButtonAcimaCod.Checked = True) Then
            'Imprime os caracteres acima do código de barras
            posicaoCaracteres = 1
        ElseIf (radioButtonAbaixoCod.Checked = True) Then
            'Imprime os caracteres abaixo do código de barras
            posicaoCaracteres = 2
        ElseIf (radioButtonAcimaAbaixo.Checked = True) Then
            'Imprime os caracteres acima e abaixo do código de barras
            posicaoCaracteres = 3
        Else
            MessageBox.Show("Selecione uma posição para os caracteres")
        End If

        ' The normal font is 0 and the condensed font is 1.
        If (radioButtonFonteNormal.Checked = True) Then
            tipodeFonte = 0
        ElseIf (radioButtonFonteCondensado.Checked = True) Then
            tipodeFonte = 1
        Else
            MessageBox.Show("Selecione um tipo de fonte")
        End If

        ' The argument order is height, bar width, caption position, font, margin, so margin goes
        ' last although it was read second. For example, height 50, margin 10, medium bars,
        ' caption below and normal font give (50, 1, 2, 0, 10).
        iRetorno = fn2032.ConfiguraCodigoBarras(altura, larguraBarra, posicaoCaracteres, tipodeFonte, margem)

    End Sub

    Private Sub btnImprimirBarras_Click_1(sender As System.Object, e As System.EventArgs) Handles btnImprimirBarras.Click
        ' The first checked option in this chain picks the symbology, and every call except PDF417
        ' takes only the text.
        Dim textoCodigoBarras As String = txtCodigoBarras.Text

        If (radioButtonCodaBar.Checked = True) Then
            iRetorno = fn2032.ImprimeCodigoBarrasCODABAR(textoCodigoBarras)
        ElseIf (radioButtonEan13.Checked = True) Then
            iRetorno = fn2032.ImprimeCodigoBarrasEAN13(textoCodigoBarras)
        ElseIf (radioButtonMSI.Checked = True) Then
            iRetorno = fn2032.ImprimeCodigoBarrasMSI(textoCodigoBarras)
        ElseIf (radioButtonUPCE.Checked = True) Then
            iRetorno = fn2032.ImprimeCodigoBarrasUPCE(textoCodigoBarras)
        ElseIf (radioButtonCode128.Checked = True) Then
            iRetorno = fn2032.ImprimeCodigoBarrasCODE128(textoCodigoBarras)
        ElseIf (radioButtonEan8.Checked = True) Then
            iRetorno = fn2032.ImprimeCodigoBarrasEAN8(textoCodigoBarras)
        ElseIf (radioButtonPDF417.Checked = True) Then
            ' PDF417 also receives four fixed integer arguments ahead of the text, and they are
            ' passed as they stand.
            iRetorno = fn2032.ImprimeCodigoBarrasPDF417(4, 4, 2, 0, textoCodigoBarras)
        ElseIf (radioButtonCODE39.Checked = True) Then
            iRetorno = fn2032.ImprimeCodigoBarrasCODE39(textoCodigoBarras)
        ElseIf (radioButtonISBN.Checked = True) Then
            iRetorno = fn2032.ImprimeCodigoBarrasISBN(textoCodigoBarras)
        ElseIf (radioButtonPlessey.Checked = True) Then
            iRetorno = fn2032.ImprimeCodigoBarrasPLESSEY(textoCodigoBarras)
        ElseIf (radioButtonCODE93.Checked = True) Then
            iRetorno = fn2032.ImprimeCodigoBarrasCODE93(textoCodigoBarras)
        ElseIf (radioButtonITF.Checked = True) Then
            iRetorno = fn2032.ImprimeCodigoBarrasITF(textoCodigoBarras)
        ElseIf (radioButtonUPCA.Checked = True) Then
            iRetorno = fn2032.ImprimeCodigoBarrasUPCA(textoCodigoBarras)
        Else
            MessageBox.Show("Informe um tipo de código de barras")
        End If
    End Sub

    ''' <summary>
    ''' Each handler in this region puts a sample value for its symbology into txtCodigoBarras,
    ''' which btnImprimirBarras_Click_1 prints. CheckedChanged also fires when an option is
    ''' unchecked, so the handler of the option being left runs too.
    ''' </summary>
    Private Sub radioButtonCodaBar_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles radioButtonCodaBar.CheckedChanged
        txtCodigoBarras.Text = "1234567891"
    End Sub

    Private Sub radioButtonEan13_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles radioButtonEan13.CheckedChanged
        txtCodigoBarras.Text = "012345678912"
    End Sub

    Private Sub radioButtonMSI_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles radioButtonMSI.CheckedChanged
        txtCodigoBarras.Text = "123"
    End Sub

    Private Sub radioButtonUPCE_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles radioButtonUPCE.CheckedChanged
        txtCodigoBarras.Text = "123456"
    End Sub

    Private Sub radioButtonCode128_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles radioButtonCode128.CheckedChanged
        txtCodigoBarras.Text = "1234567"
    End Sub

    Private Sub radioButtonEan8_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles radioButtonEan8.CheckedChanged
        txtCodigoBarras.Text = "1234567"
    End Sub

    Private Sub radioButtonPDF417_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles radioButtonPDF417.CheckedChanged
        ' Unlike the digit samples used elsewhere, the PDF417 sample is free text with letters,
        ' spaces and punctuation.
        txtCodigoBarras.Text = "Bematech - Suporte ao Desenvolvedor -  Visite nosso site http://www.bematech.com.br "
    End Sub

    Private Sub radioButtonCODE39_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles radioButtonCODE39.CheckedChanged
        txtCodigoBarras.Text = "12345"
    End Sub

    Private Sub radioButtonISBN_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles radioButtonISBN.CheckedChanged
        txtCodigoBarras.Text = "12345"
    End Sub

    Private Sub radioButtonCODE93_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles radioButtonCODE93.CheckedChanged
        txtCodigoBarras.Text = "123-abc"
    End Sub

    Private Sub radioButtonITF_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles radioButtonITF.CheckedChanged
        txtCodigoBarras.Text = "123456789123"
    End Sub

    Private Sub radioButtonUPCA_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles radioButtonUPCA.CheckedChanged
        txtCodigoBarras.Text = "12345678901"
    End Sub


    Private Sub radioButtonPlessey_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles radioButtonPlessey.CheckedChanged
        txtCodigoBarras.Text = "12345"
    End Sub
#End Region

#Region "Para carregar uma imagem"
    Private Sub btnCarregarImgBmp_Click_1(sender As System.Object, e As System.EventArgs) Handles btnCarregarImgBmp.Click
        Dim dlg As New OpenFileDialog()
        Try

            dlg.Filter = "Imagem BMP|*.bmp"
            dlg.Title = "Selecione a imagem BMP"

            ' Cancelling puts a prompt text in the path box instead of a path.
            If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Dim caminho As String = dlg.FileName
                Dim nomeArquivo As String = dlg.SafeFileName

                txtCaminhoImg.Text = caminho
            Else
                txtCaminhoImg.Text = "Selecione o arquivo para impressão"
            End If
        Catch ex As Exception
            MsgBox("Falha ao tentar encontrar imagem!")
        End Try
    End Sub

    Private Sub btnImpImg_Click_1(sender As System.Object, e As System.EventArgs) Handles btnImpImg.Click
        Dim modoImpresso As Integer = 0

        ' Landscape sends mode 1 and portrait sends 0. With neither chosen, nothing is printed and
        ' a prompt appears.
        If (radioButtonPaisagem.Checked = True) Then
            modoImpresso = 1
            iRetorno = fn2032.ImprimeBitmap(txtCaminhoImg.Text, modoImpresso)
        ElseIf (radioButtonRetrato.Checked = True) Then
            modoImpresso = 0
            iRetorno = fn2032.ImprimeBitmap(txtCaminhoImg.Text, modoImpresso)
        Else
            MessageBox.Show("Selecione o modo de impressão!!!")
        End If

    End Sub
#End Region

#Region "Imagem especial"
    Private Sub btnCarregaImgEspecial_Click_1(sender As System.Object, e As System.EventArgs) Handles btnCarregaImgEspecial.Click
        Dim dlg As New OpenFileDialog
        dlg.Filter = "Imagem BMP|*.bmp"
        dlg.Title = "Selecione a imagem BMP"
        ' Only this dialog starts in the root of drive C; the other two dialogs open in their
        ' default folder.
        dlg.InitialDirectory = "c:\"

        If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim caminho As String = dlg.FileName
            Dim nomeArquivo As String = dlg.SafeFileName

            txtCaminhoImgEspecial.Text = caminho
        Else
            txtCaminhoImgEspecial.Text = "Selecione o arquivo para impressão"
        End If
    End Sub

    Private Sub btnImpImgEspecial_Click_1(sender As System.Object, e As System.EventArgs) Handles btnImpImgEspecial.Click
        Dim escalaX As Integer = 1
        Dim escalaY As Integer = 1
        Dim angulo As Integer = 0

        ' Scale and angle text go through Convert.ToInt32, so non-numeric input throws before
        ' ImprimeBmpEspecial is reached. The defaults 1, 1 and 0 above are always overwritten.
        escalaX = Convert.ToInt32(txtEscalaX.Text)
        escalaY = Convert.ToInt32(txtEscalaY.Text)
        angulo = Convert.ToInt32(txtAnguloImgEsp.Text)

        ' For example, scales 2 and 3 with angle 90 call ImprimeBmpEspecial(path, 2, 3, 90).
        iRetorno = fn2032.ImprimeBmpEspecial(txtCaminhoImgEspecial.Text, escalaX, escalaY, angulo)
    End Sub
#End Region

#Region "Comando especial"
    Private Sub button3_Click(sender As System.Object, e As System.EventArgs) Handles button3.Click
        Dim dlg As New OpenFileDialog

        ' Only .txt files are offered, and the chosen path goes to txtCaminhoArquivo, which
        ' btnImprimirArquivo_Click reads.
        dlg.Filter = "Arquivo TXT|*.txt"
        dlg.Title = "Selecione o arquivo TXT"

        If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim caminho As String = dlg.FileName
            Dim nomeArquivo As String = dlg.SafeFileName

            txtCaminhoArquivo.Text = caminho
        Else
            txtCaminhoArquivo.Text = "Selecione o arquivo para impressão"
        End If
    End Sub

    Private Sub btnImprimirArquivo_Click(sender As System.Object, e As System.EventArgs) Handles btnImprimirArquivo.Click
        ' Passes the box's text unchanged as the file path.
        iRetorno = fn2032.PrintFile(txtCaminhoArquivo.Text)
    End Sub

#End Region

End Class
