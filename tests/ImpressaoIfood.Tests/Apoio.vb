Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Helpers shared by the tests: a scratch folder, the printer file every print goes to, waiting
''' while forms process their messages, and closing the message boxes the program shows.
''' </summary>
Module Apoio
    Public ReadOnly Impressora As String = Path.Combine(Path.GetTempPath(), "ImpressaoIfoodTestes", "impressora.txt")

    Public Function PastaTemporaria() As String
        Dim pasta As String = Path.Combine(Path.GetTempPath(), "ImpressaoIfoodTestes", Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(pasta)
        Return pasta
    End Function

    ''' <summary>
    ''' The file where the printer stand-ins put what reaches the printer or port of that name
    ''' (SAIDA_IMPRESSORAS is not set here: the working folder), emptied.
    ''' </summary>
    Public Function Saida(nome As String) As String
        Dim arquivo As String = Path.Combine(Environment.CurrentDirectory, nome.Replace("/", "_").Replace("\", "_").Replace(":", "_"))
        File.Delete(arquivo)
        Return arquivo
    End Function

    Public Function LerBytes(arquivo As String) As String
        Return File.ReadAllText(arquivo, Text.Encoding.GetEncoding(28591))
    End Function

    ''' <summary>Points the order printing at Impressora, empty, with the given model.</summary>
    Public Sub ConfigurarImpressao(modelo As String)
        Directory.CreateDirectory(Path.GetDirectoryName(Impressora))
        File.Delete(Impressora)
        My.Settings.CaminhoImpressoraIfood = Impressora
        My.Settings.ModeloImpressoraIfood = modelo
        My.Settings.UsarImpressaoVipPrinter = "Nao"
        My.Settings.Vias_Impressao_Pedido_Ifood = "1"
        My.Settings.SaltosImpressoraCaixa = "2"
    End Sub

    ''' <summary>
    ''' Waits for condicao, processing this thread's messages unless bombear is False: the wait
    ''' screen runs its own message loop on another thread, and Mono's X11 driver can deadlock
    ''' when both threads read the display while it closes.
    ''' </summary>
    Public Function Esperar(condicao As Func(Of Boolean), Optional segundos As Integer = 20, Optional bombear As Boolean = True) As Boolean
        Dim limite As DateTime = Now.AddSeconds(segundos)
        Do Until condicao()
            If Now > limite Then Return False
            If bombear Then Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Return True
    End Function

    ''' <summary>
    ''' Opens a new form as the program does. Messages still pending for forms of earlier tests are
    ''' processed first: under Mono a form disposed without them can take the next form with it.
    ''' </summary>
    Public Function Abrir(Of T As {Form, New})() As T
        For i As Integer = 1 To 10
            Application.DoEvents()
        Next
        Dim f As New T
        f.Show()
        Return f
    End Function

    ''' <summary>A control the form keeps private, by its name.</summary>
    Public Function Controle(Of T)(dono As Form, nome As String) As T
        Return CType(dono.GetType().GetProperty(nome, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(dono), T)
    End Function

    Public Function FormAberto(nomeTipo As String) As Form
        Return Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.GetType().Name = nomeTipo)
    End Function

    ''' <summary>Raises a control's event as a click of the user would.</summary>
    Public Sub Disparar(alvo As Object, metodo As String, args As EventArgs)
        alvo.GetType().GetMethod(metodo, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public,
                                 Nothing, {args.GetType()}, Nothing).Invoke(alvo, {args})
    End Sub

    ''' <summary>
    ''' Runs acao and returns the texts of the message boxes it shows, closing each one.
    ''' </summary>
    Public Function Mensagens(acao As Action) As List(Of String)
        Dim textos As New List(Of String)
        Using relogio As New Timer With {.Interval = 50}
            AddHandler relogio.Tick,
                Sub()
                    Dim caixa As Form = FormAberto("MessageBoxForm")
                    If caixa IsNot Nothing AndAlso caixa.Visible Then
                        textos.Add(CStr(caixa.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(caixa)))
                        caixa.Close()
                    End If
                End Sub
            relogio.Start()
            acao()
        End Using
        Return textos
    End Function

    ''' <summary>Every receipt style setting (Cab, Corp and Rod) "0", then the given name=value pairs.</summary>
    Public Sub Estilos(ParamArray valores As String())
        For Each estilo In GetType(My.MySettings).GetProperties().Where(Function(p) {"Cab", "Corp", "Rod"}.Any(Function(c) p.Name.StartsWith(c)))
            My.Settings(estilo.Name) = "0"
        Next
        For Each par In valores.Select(Function(v) v.Split("="c))
            My.Settings(par(0)) = par(1)
        Next
    End Sub

    ''' <summary>What FormataTX reaches the port as: the style (size 1, 2 or 3, then the four flags), the text, the styles reset.</summary>
    Public Function Formatado(letra As Integer, italico As Integer, sublinhado As Integer, expandido As Integer, enfatizado As Integer, texto As String) As String
        Dim esc As String = ChrW(27)
        Dim estilo = Function(l As Integer, i As Integer, s As Integer, x As Integer, e As Integer) _
            If(l = 1, ChrW(15), esc & If(l = 3, "M", "P")) & esc & If(i = 1, "4", "5") & esc & "-" & ChrW(s) & esc & "W" & ChrW(x) & esc & If(e = 1, "E", "F")
        Return estilo(letra, italico, sublinhado, expandido, enfatizado) & texto & ChrW(18) & estilo(2, 0, 0, 0, 0)
    End Function
End Module
