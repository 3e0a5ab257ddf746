''' <summary>
''' Shared module-level state about fetching online orders from iFood.
''' </summary>
Module Variaveis_PedidosOnline
    Public TempoBuscaIfood As DateTime = Now
    Public BuscaIfoodEmUso As String = ""
End Module
