Partial Public Class FormMP2032
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads the saved print options into the form: a letter size and four style flags for header,
    ''' body and footer, first from the Pedido settings (order receipts), then from the Padrao
    ''' settings (default receipts). It only reads My.Settings and saves nothing.
    ''' </summary>
    Private Sub CarregarConfiguracaoTamanhoImpressoes()
        '----------tamanho da letra-----------
        If My.Settings.CabtLetraPedido = "1" Then
            ' Every branch sets all three buttons, so exactly one ends up checked whether or not
            ' the buttons share a container. Each assignment that changes a button's state raises
            ' its CheckedChanged event.
            radCabComprimido.Checked = True
            radCabNomal.Checked = False
            radCabElite.Checked = False
        ElseIf My.Settings.CabtLetraPedido = "2" Then
            ' A stored "2" checks radCabNomal, and the order test print turns that button back
            ' into TLetra 2 for the header, so the size code goes through save, load and print
            ' unchanged.
            radCabNomal.Checked = True
            radCabElite.Checked = False
            radCabComprimido.Checked = False
        ElseIf My.Settings.CabtLetraPedido = "3" Then
            radCabElite.Checked = True
            radCabComprimido.Checked = False
            ' A value other than "1", "2" or "3", such as "0" or an empty string, matches no
            ' branch, so the header size buttons keep the state they already had. If that leaves
            ' none checked, the order test print sends the header with TLetra 1.
            radCabNomal.Checked = False
        End If
        '--------Estilo da Letra----------------
        If My.Settings.CabItalicoPedido = "1" Then
            ' Flags work differently from sizes: only "1" checks the box, and every other value,
            ' "0" and empty included, unchecks it, so each style box always ends in a known state.
            ckbxCabItalico.Checked = True
        Else
            ckbxCabItalico.Checked = False
        End If
        If My.Settings.CabSublinhadoPedido = "1" Then
            ' The control is spelled Sblinhado while its setting is CabSublinhadoPedido, and
            ' SalvarConfiguracaoCupomPedidoMP2032 writes back through the same pair.
            ckbxCabSblinhado.Checked = True
        Else
            ckbxCabSblinhado.Checked = False
        End If
        If My.Settings.CabExpandidoPedido = "1" Then
            ckbxCabExpandido.Checked = True
        Else
            ckbxCabExpandido.Checked = False
        End If
        If My.Settings.CabEnfatizadoPedido = "1" Then
            ckbxCabEnfatizado.Checked = True
        Else
            ckbxCabEnfatizado.Checked = False
        End If
        '=================================================
        'tamanho da letra
        If My.Settings.CorptLetraPedido = "1" Then
            ' The body size comes from its own setting. If that setting matches no branch and no
            ' body button is checked, the order test print carries the header's size into the
            ' body.
            radCorpComprimido.Checked = True
            radCorpNomal.Checked = False
            radCorpElite.Checked = False
        ElseIf My.Settings.CorptLetraPedido = "2" Then
            radCorpNomal.Checked = True
            radCorpElite.Checked = False
            radCorpComprimido.Checked = False
        ElseIf My.Settings.CorptLetraPedido = "3" Then
            radCorpElite.Checked = True
            radCorpComprimido.Checked = False
            radCorpNomal.Checked = False
        End If
        'estilo da letra
        If My.Settings.CorpItalicoPedido = "1" Then
            ckbxCorpItalico.Checked = True
        Else
            ckbxCorpItalico.Checked = False
        End If
        If My.Settings.CorpSublinhadoPedido = "1" Then
            ckbxCorpSublinhado.Checked = True
        Else
            ckbxCorpSublinhado.Checked = False
        End If
        If My.Settings.CorpExpandidoPedido = "1" Then
            ckbxCorpExpandido.Checked = True
        Else
            ckbxCorpExpandido.Checked = False
        End If
        If My.Settings.CorpEnfatizadoPedido = "1" Then
            ' Together with italic, underline and expanded, this flag becomes one of the four 0/1
            ' arguments that the print routines pass to FormataTX after the size code.
            ckbxCorpEnfatizado.Checked = True
        Else
            ckbxCorpEnfatizado.Checked = False
        End If
        '==============================================================
        'Rodape Pedido
        'tamanho da letra
        If My.Settings.RodtLetraPedido = "1" Then
            ' The footer branches clear the other two buttons in a different order than the header
            ' and body do. This does not change the result, because only the True assignment
            ' decides which footer size is checked.
            radRodComprimido.Checked = True
            radRodElite.Checked = False
            radRodNomal.Checked = False
        ElseIf My.Settings.RodtLetraPedido = "2" Then
            radRodNomal.Checked = True
            radRodComprimido.Checked = False
            radRodElite.Checked = False
        ElseIf My.Settings.RodtLetraPedido = "3" Then
            radRodElite.Checked = True
            radRodNomal.Checked = False
            radRodComprimido.Checked = False
        End If
        'estilo da letra
        If My.Settings.RodItalicoPedido = "1" Then
            ckbxRodItalico.Checked = True
        Else
            ckbxRodItalico.Checked = False
        End If
        If My.Settings.RodSublinhadoPedido = "1" Then
            ckbxRodSublinhado.Checked = True
        Else
            ckbxRodSublinhado.Checked = False
        End If
        If My.Settings.RodExpandidoPedido = "1" Then
            ckbxRodExpandido.Checked = True
        Else
            ckbxRodExpandido.Checked = False
        End If
        If My.Settings.RodEnfatizadoPedido = "1" Then
            ckbxRodEnfatizado.Checked = True
        Else
            ckbxRodEnfatizado.Checked = False
        End If
        '=========================================================================
        '     Cabeçalho Padao
        'tamanho da letra
        If My.Settings.CabTLetraPadrao = "1" Then
            ' From here on, the Padrao controls are filled from the Padrao settings.
            ' btnImpressaoPadrao_Click reads these same controls, so the values loaded here are
            ' what the standard test print sends until the user changes them.
            radCabComprimidoPadao.Checked = True
            radCabNormalPadao.Checked = False
            radCabElitePadrao.Checked = False
        ElseIf My.Settings.CabTLetraPadrao = "2" Then
            radCabNormalPadao.Checked = True
            radCabElitePadrao.Checked = False
            radCabComprimidoPadao.Checked = False
        ElseIf My.Settings.CabTLetraPadrao = "3" Then
            radCabElitePadrao.Checked = True
            radCabComprimidoPadao.Checked = False
            radCabNormalPadao.Checked = False
        End If
        'estilo da Letra
        If My.Settings.CabItalicoPadrao = "1" Then
            ' Default and order receipts keep fully separate flag settings and controls, so
            ' loading or changing one set never touches the other.
            ckbxCabItalicoPadrao.Checked = True
        Else
            ckbxCabItalicoPadrao.Checked = False
        End If
        ' The key and control names in these blocks mix Padrao, Padao and Padaro. Keep each key
        ' paired with its control exactly as written, because My.Settings members are typed
        ' properties and a changed spelling fails to compile.
        If My.Settings.CabSublinhadoPadaro = "1" Then
            ckbxCabSublinhadoPadaro.Checked = True
        Else
            ckbxCabSublinhadoPadaro.Checked = False
        End If
        If My.Settings.CabExpandidoPadao = "1" Then
            ckbxCabExpandidoPadao.Checked = True
        Else
            ckbxCabExpandidoPadao.Checked = False
        End If
        If My.Settings.CabEnfatizadoPadrao = "1" Then
            ckbxCabEnfatizadoPadrao.Checked = True
        Else
            ckbxCabEnfatizadoPadrao.Checked = False
        End If
        '============================================================================
        '    Corpo
        'tamanho da letra
        If My.Settings.CorpTLetraPadao = "1" Then
            radCorpComprimidoPadao.Checked = True
            ' Changing this button's state here raises radCorpNormalPadrao_CheckedChanged. Its
            ' body is empty, so loading gains no extra effect from it.
            radCorpNormalPadrao.Checked = False
            radCorpElitePadao.Checked = False
        ElseIf My.Settings.CorpTLetraPadao = "2" Then
            radCorpNormalPadrao.Checked = True
            radCorpElitePadao.Checked = False
            radCorpComprimidoPadao.Checked = False
        ElseIf My.Settings.CorpTLetraPadao = "3" Then
            radCorpElitePadao.Checked = True
            radCorpComprimidoPadao.Checked = False
            radCorpNormalPadrao.Checked = False
        End If

        'estilo da Letra
        If My.Settings.CorpItalicoPadrao = "1" Then
            ckbxCorpItalicoPadrao.Checked = True
        Else
            ckbxCorpItalicoPadrao.Checked = False
        End If
        If My.Settings.CorpSublinhadoPadao = "1" Then
            ckbxCorpSublinhadoPadao.Checked = True
        Else
            ckbxCorpSublinhadoPadao.Checked = False
        End If
        If My.Settings.CorpExpandidoPadao = "1" Then
            ckbxCorpExpandidoPadao.Checked = True
        Else
            ckbxCorpExpandidoPadao.Checked = False
        End If
        If My.Settings.CorpEnfatizadoPadrao = "1" Then
            ckbxCorpEnfatizadoPadrao.Checked = True
        Else
            ckbxCorpEnfatizadoPadrao.Checked = False
        End If
        '=======================================================================
        'Rodape Padao
        'tamanho da Letra
        If My.Settings.RodTLetraPadrao = "1" Then
            ' For example, RodTLetraPadrao "3" checks radRodElitePadrao and clears the other two.
            ' SalvarConfiguracaoCupomPadraoMP2032 would then store 3 again, so a load followed by
            ' a save leaves this setting as it was.
            radRodComprimidoPadrao.Checked = True
            radRodElitePadrao.Checked = False
            radRodNormalPadao.Checked = False
        ElseIf My.Settings.RodTLetraPadrao = "2" Then
            radRodNormalPadao.Checked = True
            radRodComprimidoPadrao.Checked = False
            radRodElitePadrao.Checked = False
        ElseIf My.Settings.RodTLetraPadrao = "3" Then
            radRodElitePadrao.Checked = True
            radRodNormalPadao.Checked = False
            radRodComprimidoPadrao.Checked = False
        End If
        'Estilo da Letra
        If My.Settings.RodItalicoPadao = "1" Then
            ckbxRodItalicoPadao.Checked = True
        Else
            ckbxRodItalicoPadao.Checked = False
        End If
        If My.Settings.RodSublinhadoPadao = "1" Then
            ckbxRodSublinhadoPadao.Checked = True
        Else
            ckbxRodSublinhadoPadao.Checked = False
        End If
        If My.Settings.RodExpandidoPadrao = "1" Then
            ckbxRodExpandidoPadrao.Checked = True
        Else
            ckbxRodExpandidoPadrao.Checked = False
        End If
        If My.Settings.RodEnfatizadoPadrao = "1" Then
            ' After this last flag, every Padrao control has been set from the settings. The Load
            ' handler then calls Centralizar_Form, which maximizes the window and shows the
            ' centred panel.
            ckbxRodEnfatizadoPadrao.Checked = True
        Else
            ckbxRodEnfatizadoPadrao.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' This runs whenever the load code or a click changes this button's Checked state. Because the
    ''' body is empty, those changes trigger nothing further.
    ''' </summary>
    Private Sub radCorpNormalPadrao_CheckedChanged(sender As Object, e As EventArgs) Handles radCorpNormalPadrao.CheckedChanged

    End Sub
    ''' <summary>
    ''' Enter fires when focus moves into a control inside this group box. The empty body means the
    ''' event has no effect.
    ''' </summary>
    Private Sub GroupBox19_Enter(sender As Object, e As EventArgs) Handles GroupBox19.Enter

    End Sub

    ''' <summary>
    ''' Clicking label1 raises this handler, which does nothing.
    ''' </summary>
    Private Sub label1_Click(sender As Object, e As EventArgs) Handles label1.Click

    End Sub

End Class
