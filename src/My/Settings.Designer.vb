Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "15.9.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)

#Region "My.Settings Auto-Save Functionality"
#If _MyType = "WindowsForms" Then
        Private Shared addedHandler As Boolean

        Private Shared addedHandlerLockObject As New Object

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Private Shared Sub AutoSaveSettings(ByVal sender As Global.System.Object, ByVal e As Global.System.EventArgs)
            If My.Application.SaveMySettingsOnExit Then
                My.Settings.Save()
            End If
        End Sub
#End If
#End Region

        Public Shared ReadOnly Property [Default]() As MySettings
            Get

#If _MyType = "WindowsForms" Then
                   If Not addedHandler Then
                        SyncLock addedHandlerLockObject
                            If Not addedHandler Then
                                AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                                addedHandler = True
                            End If
                        End SyncLock
                    End If
#End If
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property BuscarPedidosIfoodAutomatico() As String
            Get
                Return CType(Me("BuscarPedidosIfoodAutomatico"),String)
            End Get
            Set
                Me("BuscarPedidosIfoodAutomatico") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property ModeloImpressoraIfood() As String
            Get
                Return CType(Me("ModeloImpressoraIfood"),String)
            End Get
            Set
                Me("ModeloImpressoraIfood") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property CaminhoImpressoraIfood() As String
            Get
                Return CType(Me("CaminhoImpressoraIfood"),String)
            End Get
            Set
                Me("CaminhoImpressoraIfood") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property CaminhoPastaPedidosIfood() As String
            Get
                Return CType(Me("CaminhoPastaPedidosIfood"),String)
            End Get
            Set
                Me("CaminhoPastaPedidosIfood") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property QuantidadeColunasIfood() As String
            Get
                Return CType(Me("QuantidadeColunasIfood"),String)
            End Get
            Set
                Me("QuantidadeColunasIfood") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property SaltosImpressoraIfood() As String
            Get
                Return CType(Me("SaltosImpressoraIfood"),String)
            End Get
            Set
                Me("SaltosImpressoraIfood") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Vias_Impressao_Pedido_Ifood() As String
            Get
                Return CType(Me("Vias_Impressao_Pedido_Ifood"),String)
            End Get
            Set
                Me("Vias_Impressao_Pedido_Ifood") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property OrientCaixa() As String
            Get
                Return CType(Me("OrientCaixa"), String)
            End Get
            Set(value As String)
                Me("OrientCaixa") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
        Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
        Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property TamOrcamento() As String
            Get
                Return CType(Me("TamOrcamento"), String)
            End Get
            Set(value As String)
                Me("TamOrcamento") = value
            End Set
        End Property


        <Global.System.Configuration.UserScopedSettingAttribute(),
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property CabtLetraPedido() As String
            Get
                Return CType(Me("CabtLetraPedido"), String)
            End Get
            Set
                Me("CabtLetraPedido") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property CabItalicoPedido() As String
            Get
                Return CType(Me("CabItalicoPedido"), String)
            End Get
            Set
                Me("CabItalicoPedido") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property TamCaixa() As String
            Get
                Return CType(Me("TamCaixa"), String)
            End Get
            Set(value As String)
                Me("TamCaixa") = value
            End Set
        End Property
        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property SaltosImpressoraCaixa() As String
            Get
                Return CType(Me("SaltosImpressoraCaixa"), String)
            End Get
            Set(value As String)
                Me("SaltosImpressoraCaixa") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property QuantidadeCaracterImpressaoCaixa() As String
            Get
                Return CType(Me("QuantidadeCaracterImpressaoCaixa"), String)
            End Get
            Set(value As String)
                Me("QuantidadeCaracterImpressaoCaixa") = value
            End Set
        End Property


        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property UsarImpressaoVipPrinter() As String
            Get
                Return CType(Me("UsarImpressaoVipPrinter"), String)
            End Get
            Set(value As String)
                Me("UsarImpressaoVipPrinter") = value
            End Set
        End Property


        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property ModeloImpressoraSat() As String
            Get
                Return CType(Me("ModeloImpressoraSat"), String)
            End Get
            Set(value As String)
                Me("ModeloImpressoraSat") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property CaminhoImprCaixa() As String
            Get
                Return CType(Me("CaminhoImprCaixa"), String)
            End Get
            Set(value As String)
                Me("CaminhoImprCaixa") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property CabSublinhadoPedido() As String
            Get
                Return CType(Me("CabSublinhadoPedido"), String)
            End Get
            Set
                Me("CabSublinhadoPedido") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property CabExpandidoPedido() As String
            Get
                Return CType(Me("CabExpandidoPedido"), String)
            End Get
            Set
                Me("CabExpandidoPedido") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property CabEnfatizadoPedido() As String
            Get
                Return CType(Me("CabEnfatizadoPedido"), String)
            End Get
            Set
                Me("CabEnfatizadoPedido") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property CorptLetraPedido() As String
            Get
                Return CType(Me("CorptLetraPedido"), String)
            End Get
            Set
                Me("CorptLetraPedido") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property CorpItalicoPedido() As String
            Get
                Return CType(Me("CorpItalicoPedido"), String)
            End Get
            Set
                Me("CorpItalicoPedido") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property CorpSublinhadoPedido() As String
            Get
                Return CType(Me("CorpSublinhadoPedido"), String)
            End Get
            Set
                Me("CorpSublinhadoPedido") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property CorpExpandidoPedido() As String
            Get
                Return CType(Me("CorpExpandidoPedido"), String)
            End Get
            Set
                Me("CorpExpandidoPedido") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property CorpEnfatizadoPedido() As String
            Get
                Return CType(Me("CorpEnfatizadoPedido"), String)
            End Get
            Set
                Me("CorpEnfatizadoPedido") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property RodtLetraPedido() As String
            Get
                Return CType(Me("RodtLetraPedido"), String)
            End Get
            Set
                Me("RodtLetraPedido") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property RodItalicoPedido() As String
            Get
                Return CType(Me("RodItalicoPedido"), String)
            End Get
            Set
                Me("RodItalicoPedido") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property RodSublinhadoPedido() As String
            Get
                Return CType(Me("RodSublinhadoPedido"), String)
            End Get
            Set
                Me("RodSublinhadoPedido") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property RodExpandidoPedido() As String
            Get
                Return CType(Me("RodExpandidoPedido"), String)
            End Get
            Set
                Me("RodExpandidoPedido") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property RodEnfatizadoPedido() As String
            Get
                Return CType(Me("RodEnfatizadoPedido"), String)
            End Get
            Set
                Me("RodEnfatizadoPedido") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property CabTLetraPadrao() As String
            Get
                Return CType(Me("CabTLetraPadrao"), String)
            End Get
            Set
                Me("CabTLetraPadrao") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property CabItalicoPadrao() As String
            Get
                Return CType(Me("CabItalicoPadrao"), String)
            End Get
            Set
                Me("CabItalicoPadrao") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property CabSublinhadoPadaro() As String
            Get
                Return CType(Me("CabSublinhadoPadaro"), String)
            End Get
            Set
                Me("CabSublinhadoPadaro") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property CabExpandidoPadao() As String
            Get
                Return CType(Me("CabExpandidoPadao"), String)
            End Get
            Set
                Me("CabExpandidoPadao") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property CabEnfatizadoPadrao() As String
            Get
                Return CType(Me("CabEnfatizadoPadrao"), String)
            End Get
            Set
                Me("CabEnfatizadoPadrao") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property CorpTLetraPadao() As String
            Get
                Return CType(Me("CorpTLetraPadao"), String)
            End Get
            Set
                Me("CorpTLetraPadao") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property CorpItalicoPadrao() As String
            Get
                Return CType(Me("CorpItalicoPadrao"), String)
            End Get
            Set
                Me("CorpItalicoPadrao") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property CorpSublinhadoPadao() As String
            Get
                Return CType(Me("CorpSublinhadoPadao"), String)
            End Get
            Set
                Me("CorpSublinhadoPadao") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property CorpExpandidoPadao() As String
            Get
                Return CType(Me("CorpExpandidoPadao"), String)
            End Get
            Set
                Me("CorpExpandidoPadao") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property CorpEnfatizadoPadrao() As String
            Get
                Return CType(Me("CorpEnfatizadoPadrao"), String)
            End Get
            Set
                Me("CorpEnfatizadoPadrao") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property RodTLetraPadrao() As String
            Get
                Return CType(Me("RodTLetraPadrao"), String)
            End Get
            Set
                Me("RodTLetraPadrao") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property RodItalicoPadao() As String
            Get
                Return CType(Me("RodItalicoPadao"), String)
            End Get
            Set
                Me("RodItalicoPadao") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property RodSublinhadoPadao() As String
            Get
                Return CType(Me("RodSublinhadoPadao"), String)
            End Get
            Set
                Me("RodSublinhadoPadao") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property RodExpandidoPadrao() As String
            Get
                Return CType(Me("RodExpandidoPadrao"), String)
            End Get
            Set
                Me("RodExpandidoPadrao") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property RodEnfatizadoPadrao() As String
            Get
                Return CType(Me("RodEnfatizadoPadrao"), String)
            End Get
            Set
                Me("RodEnfatizadoPadrao") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My
    
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Friend Module MySettingsProperty
        
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.ImpressaoIfood.My.MySettings
            Get
                Return Global.ImpressaoIfood.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
