''' <summary>
''' Wraps text for a fixed-width receipt by cutting each line into pieces no longer than the limit,
''' counting characters and cutting mid-word.
''' </summary>
Module LimiteQuarentaLetrasLinha


    ''' <summary>
    ''' The limit is fixed at 40. For example, a 95-character line becomes lines of 40, 40 and 15,
    ''' while a line of exactly 40 stays whole. On any exception the result is the empty string.
    ''' </summary>
    Public Function LimitarQuarentaLetraLinha(EntradaTexto)
        Dim retorno As String = ""
        Dim limite As Integer = 40
        Try


            Dim mensagem As String = "" '
            Dim strMsg As String = CStr(EntradaTexto)
            ' CChar keeps only the first character of vbNewLine, so this splits on CR alone. Any
            ' LF left in a piece is stripped below and does not start a new line.
            Dim onoArray() As String = strMsg.Split(CChar(vbNewLine))
            Dim str As String
            Dim pos As Integer = 0

            For Each str In onoArray
                str = str.Replace(vbCr, "")
                str = str.Replace(vbLf, "")
                Dim msgIn = str
                Dim msgOut As String = ""

                If msgIn.Length > limite Then
                    'arquivar a string recortada
                    Dim texto As String = msgIn
                    'arquivar o primeiro paragrafo subtraido
                    Dim msgIn1 As String = msgIn.Substring(0, limite)
                    'remover o primeiro paragarfo com o recorte
                    texto = msgIn.Remove(0, limite)

                    'atribuindo o primeiro paragarfo subtraido
                    msgOut = msgIn1

                    Dim NewlengthOriginal As Integer = 0
                    ' After the first cut, each pass either takes another full chunk of limite
                    ' characters or appends the shorter remainder and empties texto.
                    Do
                        'NewlengthOriginal sera o tamanho da do recorte anterior

                        NewlengthOriginal = texto.Length
                        If NewlengthOriginal > 0 Then
                            'Se o tamanho do recorte é maior o limite
                            'A S savar o paragafo que esta exedendo o limite
                            If NewlengthOriginal >= limite Then
                                Dim LimitarString = texto.Substring(0, limite)
                                'Remove o paragrago acima
                                texto = texto.Remove(0, limite)
                                msgOut = msgOut & vbNewLine & LimitarString
                            Else
                                'Concaneando msgOut = o paragrafo saltado e atualiza a pilha até que se esgote
                                If texto <> "" Then
                                    msgOut = msgOut & vbNewLine & texto
                                    texto = texto.Remove(0, NewlengthOriginal)
                                End If

                            End If
                        End If
                        NewlengthOriginal = texto.Length
                    Loop While NewlengthOriginal > 0

                Else
                    msgOut = msgIn
                End If
                ' While mensagem is still empty, an empty line adds nothing, so leading blank
                ' lines do not reach the output.
                If mensagem = "" Then
                    mensagem = msgOut
                Else
                    ' Output lines are always joined with CRLF, whatever line breaks the input
                    ' used.
                    mensagem = mensagem & vbNewLine & msgOut
                End If
                pos = pos + 1
            Next

            retorno = mensagem

        Catch ex As Exception

        End Try
        Return retorno

    End Function
    ''' <summary>
    ''' Same wrapping with a limit given by the caller. If the limit's text form is empty, the input
    ''' is returned unchanged. CInt runs outside the Try, so a non-numeric limit throws to the
    ''' caller.
    ''' </summary>
    Public Function LimitarCaracterPorLinha(EntradaTexto, QuantidadeLimite)


        Dim strMsg As String = ""
        strMsg = CStr(EntradaTexto)
        Dim limitad As String = QuantidadeLimite.ToString
        Dim leng As Integer = limitad.Count()

        If leng = 0 Then

            Return strMsg
        End If

        ' The limit must be above zero, because at zero no pass shortens texto.
        Dim limite As Integer = CInt(QuantidadeLimite)


        ' Unlike the 40-character versions, a failure here returns the original text, for example
        ' when a negative limit makes Substring throw.
        Try


            Dim mensagem As String = "" '

            Dim onoArray() As String = strMsg.Split(CChar(vbNewLine))
            Dim str As String
            Dim pos As Integer = 0

            For Each str In onoArray
                str = str.Replace(vbCr, "")
                str = str.Replace(vbLf, "")
                Dim msgIn = str
                Dim msgOut As String = ""

                If msgIn.Length > limite Then
                    'arquivar a string recortada
                    Dim texto As String = msgIn
                    'arquivar o primeiro paragrafo subtraido
                    Dim msgIn1 As String = msgIn.Substring(0, limite)
                    'remover o primeiro paragarfo com o recorte
                    texto = msgIn.Remove(0, limite)

                    'atribuindo o primeiro paragarfo subtraido
                    msgOut = msgIn1

                    Dim NewlengthOriginal As Integer = 0
                    Do
                        'NewlengthOriginal sera o tamanho da do recorte anterior

                        NewlengthOriginal = texto.Length
                        If NewlengthOriginal > 0 Then
                            'Se o tamanho do recorte é maior o limite
                            'A S savar o paragafo que esta exedendo o limite
                            If NewlengthOriginal >= limite Then
                                Dim LimitarString = texto.Substring(0, limite)
                                'Remove o paragrago acima
                                texto = texto.Remove(0, limite)
                                msgOut = msgOut & vbNewLine & LimitarString
                            Else
                                'Concaneando msgOut = o paragrafo saltado e atualiza a pilha até que se esgote
                                If texto <> "" Then
                                    msgOut = msgOut & vbNewLine & texto
                                    texto = texto.Remove(0, NewlengthOriginal)
                                End If

                            End If
                        End If
                        NewlengthOriginal = texto.Length
                    Loop While NewlengthOriginal > 0

                Else
                    msgOut = msgIn
                End If
                If mensagem = "" Then
                    mensagem = msgOut
                Else
                    mensagem = mensagem & vbNewLine & msgOut
                End If
                pos = pos + 1
            Next

            Return mensagem

        Catch ex As Exception

        End Try
        Return strMsg

    End Function
    ''' <summary>
    ''' Same steps and same 40-character limit as LimitarQuarentaLetraLinha, including returning
    ''' the empty string on an exception.
    ''' </summary>
    Public Function LimitarQuarentaLetraLinhaAutomatico(EntradaTexto)
        Dim retorno As String = ""
        Dim limite As Integer = 40
        Try


            Dim mensagem As String = "" '
            Dim strMsg As String = CStr(EntradaTexto)
            Dim onoArray() As String = strMsg.Split(CChar(vbNewLine))
            Dim str As String
            Dim pos As Integer = 0

            For Each str In onoArray
                str = str.Replace(vbCr, "")
                str = str.Replace(vbLf, "")
                Dim msgIn = str
                Dim msgOut As String = ""

                If msgIn.Length > limite Then
                    'arquivar a string recortada
                    Dim texto As String = msgIn
                    'arquivar o primeiro paragrafo subtraido
                    Dim msgIn1 As String = msgIn.Substring(0, limite)
                    'remover o primeiro paragarfo com o recorte
                    texto = msgIn.Remove(0, limite)

                    'atribuindo o primeiro paragarfo subtraido
                    msgOut = msgIn1

                    Dim NewlengthOriginal As Integer = 0
                    Do
                        'NewlengthOriginal sera o tamanho da do recorte anterior

                        NewlengthOriginal = texto.Length
                        If NewlengthOriginal > 0 Then
                            'Se o tamanho do recorte é maior o limite
                            'A S savar o paragafo que esta exedendo o limite
                            If NewlengthOriginal >= limite Then
                                Dim LimitarString = texto.Substring(0, limite)
                                'Remove o paragrago acima
                                texto = texto.Remove(0, limite)
                                msgOut = msgOut & vbNewLine & LimitarString
                            Else
                                'Concaneando msgOut = o paragrafo saltado e atualiza a pilha até que se esgote
                                If texto <> "" Then
                                    msgOut = msgOut & vbNewLine & texto
                                    texto = texto.Remove(0, NewlengthOriginal)
                                End If

                            End If
                        End If
                        NewlengthOriginal = texto.Length
                    Loop While NewlengthOriginal > 0

                Else
                    msgOut = msgIn
                End If
                If mensagem = "" Then
                    mensagem = msgOut
                Else
                    mensagem = mensagem & vbNewLine & msgOut
                End If
                pos = pos + 1
            Next

            retorno = mensagem

        Catch ex As Exception

        End Try
        Return retorno

    End Function

End Module
