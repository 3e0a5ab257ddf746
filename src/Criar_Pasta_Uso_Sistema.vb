Module Criar_Pasta_Uso_Sistema

    ''' <summary>
    ''' True if the folder already exists or was created. Any exception, such as a null or invalid
    ''' path or denied access, is swallowed and gives False. CreateDirectory also creates missing
    ''' parent folders.
    ''' </summary>
    Public Function ConferirPasta_Criar_OU_Abrir_Pasta_Anotaai(Pasta_Para_Uso)

        Try

            ' Exists returns False instead of throwing on a bad path, so failures come from
            ' CreateDirectory and end in the Catch.
            If Not System.IO.Directory.Exists(Pasta_Para_Uso) Then
                System.IO.Directory.CreateDirectory(Pasta_Para_Uso)

                'Retorno para ser usado no final da função

                Return True

            Else
                'Não é necessário entrar em nenhum procedimento
                'ESTOU MARCANDO QUE DEU CERTO

                Return True

            End If

        Catch ex As Exception
        End Try

        'Retorno para ser usado no final da função
        Return False

    End Function


    ''' <summary>
    ''' Same rules as the Anotaai version: True if the folder exists or was created, False on any
    ''' exception.
    ''' </summary>
    Public Function ConferirPasta_Criar_OU_Abrir_Pasta_Ifood(Pasta_Para_Uso)

        Try

            If Not System.IO.Directory.Exists(Pasta_Para_Uso) Then
                System.IO.Directory.CreateDirectory(Pasta_Para_Uso)

                'Retorno para ser usado no final da função

                Return True

            Else
                'Não é necessário entrar em nenhum procedimento
                'ESTOU MARCANDO QUE DEU CERTO

                Return True

            End If

        Catch ex As Exception
        End Try

        'Retorno para ser usado no final da função
        Return False

    End Function

    ''' <summary>
    ''' Same rules as the Anotaai version: True if present or created, False on any exception.
    ''' </summary>
    Public Function ConferirPasta_Criar_OU_Abrir_Pasta(Pasta_Para_Uso)

        Try

            If Not System.IO.Directory.Exists(Pasta_Para_Uso) Then
                System.IO.Directory.CreateDirectory(Pasta_Para_Uso)

                'Retorno para ser usado no final da função

                Return True

            Else
                'Não é necessário entrar em nenhum procedimento
                'ESTOU MARCANDO QUE DEU CERTO

                Return True

            End If

        Catch ex As Exception
        End Try

        'Retorno para ser usado no final da função
        Return False

    End Function


    ''' <summary>
    ''' A null path throws at Split inside the Try and gives False.
    ''' </summary>
    Public Function ConferirMultiplasPastas_Criar_OU_Abrir_Pasta(Pasta_Para_Uso)

        Try

            Dim QuebrandoPasta As String = Pasta_Para_Uso
            ' Splits on backslash only, so "C:\a\b" gives three pieces: "C:", "a", "b".
            Dim PartesPasta = QuebrandoPasta.Split("\")
            Dim contador As Integer = 0

            Dim PastaMontada As String = ""

            For Each componentes_pasta As String In PartesPasta
                If PastaMontada = "" Then
                    PastaMontada = componentes_pasta
                Else
                    PastaMontada = PastaMontada & "\" & componentes_pasta
                End If
                contador += 1

                ' The first piece alone (a drive such as "C:") is skipped, unless it is the whole path.
                If contador > 1 Or PartesPasta.Length = 1 Then
                    If Not System.IO.Directory.Exists(Pasta_Para_Uso) Then

                        System.IO.Directory.CreateDirectory(Pasta_Para_Uso)

                    Else

                    End If

                End If

            Next

            If contador > 0 Then
                Return True

            Else
                Return False
            End If

        Catch ex As Exception
        End Try

        'Retorno para ser usado no final da função
        Return False

    End Function
End Module
