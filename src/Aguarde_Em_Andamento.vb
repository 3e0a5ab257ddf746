Module Aguarde_Em_Andamento
    Private Esperar As System.Threading.Thread
    Private Sair_Tela As System.Threading.Thread

    Public Fechar_Form_Aguarde, Acessar_Configuracao, Fechar_Form_AguardeNFCe As String

    Public Sub Iniciar_Espera()
        If Application.OpenForms.OfType(Of FormAguarde)().Count > 0 Then

        Else
            ' Cleared first so a leftover "Fechar" does not apply. It is cleared here, not on the
            ' new thread, so a Finalizar_espera that comes before that thread runs still counts.
            Fechar_Form_Aguarde = ""
            ' ShowDialog blocks, so it runs on its own background thread, which never keeps the
            ' process alive.
            Esperar = New Threading.Thread(AddressOf Abrir_Tela_Espera)
            Esperar.IsBackground = True
            Esperar.Start()


        End If

    End Sub
    Public Sub Abrir_Tela_Espera()
        FormAguarde.ShowDialog()

    End Sub

    Public Sub sair_Tela_Aguardando()
        Fechar_Form_Aguarde = "Fechar"

    End Sub
    Public Sub Finalizar_espera()
        Sair_Tela = New Threading.Thread(AddressOf sair_Tela_Aguardando)
        Sair_Tela.IsBackground = True
        Sair_Tela.Start()

    End Sub

End Module
