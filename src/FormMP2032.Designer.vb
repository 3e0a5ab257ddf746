Partial Class FormMP2032
    Inherits System.Windows.Forms.Form

    'Observação: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox23 = New System.Windows.Forms.GroupBox()
        Me.radCorpElite = New System.Windows.Forms.RadioButton()
        Me.radCorpNomal = New System.Windows.Forms.RadioButton()
        Me.radCorpComprimido = New System.Windows.Forms.RadioButton()
        Me.GroupBox24 = New System.Windows.Forms.GroupBox()
        Me.ckbxCorpEnfatizado = New System.Windows.Forms.CheckBox()
        Me.ckbxCorpExpandido = New System.Windows.Forms.CheckBox()
        Me.ckbxCorpSublinhado = New System.Windows.Forms.CheckBox()
        Me.ckbxCorpItalico = New System.Windows.Forms.CheckBox()
        Me.txtrodape = New System.Windows.Forms.TextBox()
        Me.txtcorpo = New System.Windows.Forms.TextBox()
        Me.GroupBox21 = New System.Windows.Forms.GroupBox()
        Me.radCabElite = New System.Windows.Forms.RadioButton()
        Me.radCabNomal = New System.Windows.Forms.RadioButton()
        Me.radCabComprimido = New System.Windows.Forms.RadioButton()
        Me.txtCabecalho = New System.Windows.Forms.TextBox()
        Me.GroupBox22 = New System.Windows.Forms.GroupBox()
        Me.ckbxCabEnfatizado = New System.Windows.Forms.CheckBox()
        Me.ckbxCabExpandido = New System.Windows.Forms.CheckBox()
        Me.ckbxCabSblinhado = New System.Windows.Forms.CheckBox()
        Me.ckbxCabItalico = New System.Windows.Forms.CheckBox()
        Me.radioButtonCODE93 = New System.Windows.Forms.RadioButton()
        Me.radioButtonUPCA = New System.Windows.Forms.RadioButton()
        Me.radioButtonITF = New System.Windows.Forms.RadioButton()
        Me.radioButtonPlessey = New System.Windows.Forms.RadioButton()
        Me.radioButtonISBN = New System.Windows.Forms.RadioButton()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.txtCodigoBarras = New System.Windows.Forms.TextBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.GroupBox20 = New System.Windows.Forms.GroupBox()
        Me.btnSalvarCupomPedido = New System.Windows.Forms.Button()
        Me.btnImprimirCupom = New System.Windows.Forms.Button()
        Me.GroupBox25 = New System.Windows.Forms.GroupBox()
        Me.radRodElite = New System.Windows.Forms.RadioButton()
        Me.radRodNomal = New System.Windows.Forms.RadioButton()
        Me.radRodComprimido = New System.Windows.Forms.RadioButton()
        Me.GroupBox26 = New System.Windows.Forms.GroupBox()
        Me.ckbxRodEnfatizado = New System.Windows.Forms.CheckBox()
        Me.ckbxRodExpandido = New System.Windows.Forms.CheckBox()
        Me.ckbxRodSublinhado = New System.Windows.Forms.CheckBox()
        Me.ckbxRodItalico = New System.Windows.Forms.CheckBox()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.GroupBox27 = New System.Windows.Forms.GroupBox()
        Me.btnSalvarImpPadrao = New System.Windows.Forms.Button()
        Me.btnImpressaoPadrao = New System.Windows.Forms.Button()
        Me.GroupBox28 = New System.Windows.Forms.GroupBox()
        Me.radRodElitePadrao = New System.Windows.Forms.RadioButton()
        Me.radRodNormalPadao = New System.Windows.Forms.RadioButton()
        Me.radRodComprimidoPadrao = New System.Windows.Forms.RadioButton()
        Me.GroupBox29 = New System.Windows.Forms.GroupBox()
        Me.ckbxRodEnfatizadoPadrao = New System.Windows.Forms.CheckBox()
        Me.ckbxRodExpandidoPadrao = New System.Windows.Forms.CheckBox()
        Me.ckbxRodSublinhadoPadao = New System.Windows.Forms.CheckBox()
        Me.ckbxRodItalicoPadao = New System.Windows.Forms.CheckBox()
        Me.GroupBox30 = New System.Windows.Forms.GroupBox()
        Me.radCorpElitePadao = New System.Windows.Forms.RadioButton()
        Me.radCorpNormalPadrao = New System.Windows.Forms.RadioButton()
        Me.radCorpComprimidoPadao = New System.Windows.Forms.RadioButton()
        Me.GroupBox31 = New System.Windows.Forms.GroupBox()
        Me.ckbxCorpEnfatizadoPadrao = New System.Windows.Forms.CheckBox()
        Me.ckbxCorpExpandidoPadao = New System.Windows.Forms.CheckBox()
        Me.ckbxCorpSublinhadoPadao = New System.Windows.Forms.CheckBox()
        Me.ckbxCorpItalicoPadrao = New System.Windows.Forms.CheckBox()
        Me.txtRodapePadrao = New System.Windows.Forms.TextBox()
        Me.txtCorpoPadrao = New System.Windows.Forms.TextBox()
        Me.GroupBox32 = New System.Windows.Forms.GroupBox()
        Me.radCabElitePadrao = New System.Windows.Forms.RadioButton()
        Me.radCabNormalPadao = New System.Windows.Forms.RadioButton()
        Me.radCabComprimidoPadao = New System.Windows.Forms.RadioButton()
        Me.GroupBox33 = New System.Windows.Forms.GroupBox()
        Me.ckbxCabEnfatizadoPadrao = New System.Windows.Forms.CheckBox()
        Me.ckbxCabExpandidoPadao = New System.Windows.Forms.CheckBox()
        Me.ckbxCabSublinhadoPadaro = New System.Windows.Forms.CheckBox()
        Me.ckbxCabItalicoPadrao = New System.Windows.Forms.CheckBox()
        Me.txtCabecalhoPadrao = New System.Windows.Forms.TextBox()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.GroupBox19 = New System.Windows.Forms.GroupBox()
        Me.txtIpImpressora = New System.Windows.Forms.TextBox()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.cbPorta = New System.Windows.Forms.ComboBox()
        Me.cbModeloImp = New System.Windows.Forms.ComboBox()
        Me.label1 = New System.Windows.Forms.Label()
        Me.Centralizar = New System.Windows.Forms.GroupBox()
        Me.tbControl = New System.Windows.Forms.TabControl()
        Me.tabPage1 = New System.Windows.Forms.TabPage()
        Me.groupBox5 = New System.Windows.Forms.GroupBox()
        Me.btnCortarPapel = New System.Windows.Forms.Button()
        Me.radioButtonCorteTotal = New System.Windows.Forms.RadioButton()
        Me.radioButtonCorteParcial = New System.Windows.Forms.RadioButton()
        Me.groupBox2 = New System.Windows.Forms.GroupBox()
        Me.btnImprimirFormatado = New System.Windows.Forms.Button()
        Me.groupBox4 = New System.Windows.Forms.GroupBox()
        Me.radioButtonElite = New System.Windows.Forms.RadioButton()
        Me.radioButtonNormal = New System.Windows.Forms.RadioButton()
        Me.radioButtonComprimido = New System.Windows.Forms.RadioButton()
        Me.groupBox3 = New System.Windows.Forms.GroupBox()
        Me.checkBoxEnfatizado = New System.Windows.Forms.CheckBox()
        Me.checkBoxExpandido = New System.Windows.Forms.CheckBox()
        Me.checkBoxSublinhado = New System.Windows.Forms.CheckBox()
        Me.checkBoxItalico = New System.Windows.Forms.CheckBox()
        Me.txtTextoFormatado = New System.Windows.Forms.TextBox()
        Me.groupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnImprimirTextoSimples = New System.Windows.Forms.Button()
        Me.btnCaracterAcentuado = New System.Windows.Forms.Button()
        Me.btnTextoSimples = New System.Windows.Forms.Button()
        Me.txtTextoSimples = New System.Windows.Forms.TextBox()
        Me.tabPage2 = New System.Windows.Forms.TabPage()
        Me.btnConfiguraCodBarras = New System.Windows.Forms.Button()
        Me.groupBox10 = New System.Windows.Forms.GroupBox()
        Me.btnImprimirBarras = New System.Windows.Forms.Button()
        Me.groupBox11 = New System.Windows.Forms.GroupBox()
        Me.radioButtonCODE39 = New System.Windows.Forms.RadioButton()
        Me.radioButtonPDF417 = New System.Windows.Forms.RadioButton()
        Me.radioButtonEan8 = New System.Windows.Forms.RadioButton()
        Me.radioButtonCode128 = New System.Windows.Forms.RadioButton()
        Me.radioButtonUPCE = New System.Windows.Forms.RadioButton()
        Me.radioButtonMSI = New System.Windows.Forms.RadioButton()
        Me.radioButtonEan13 = New System.Windows.Forms.RadioButton()
        Me.radioButtonCodaBar = New System.Windows.Forms.RadioButton()
        Me.label4 = New System.Windows.Forms.Label()
        Me.groupBox8 = New System.Windows.Forms.GroupBox()
        Me.txtMargem = New System.Windows.Forms.TextBox()
        Me.label3 = New System.Windows.Forms.Label()
        Me.label2 = New System.Windows.Forms.Label()
        Me.txtAltura = New System.Windows.Forms.TextBox()
        Me.groupBox9 = New System.Windows.Forms.GroupBox()
        Me.radioButtonFonteCondensado = New System.Windows.Forms.RadioButton()
        Me.radioButtonFonteNormal = New System.Windows.Forms.RadioButton()
        Me.groupBox6 = New System.Windows.Forms.GroupBox()
        Me.radioButtonBarrasGrossas = New System.Windows.Forms.RadioButton()
        Me.radioButtonBarrasMedias = New System.Windows.Forms.RadioButton()
        Me.radioButtonBarrasFinas = New System.Windows.Forms.RadioButton()
        Me.groupBox7 = New System.Windows.Forms.GroupBox()
        Me.radioButtonAcimaAbaixo = New System.Windows.Forms.RadioButton()
        Me.radioButtonAbaixoCod = New System.Windows.Forms.RadioButton()
        Me.radioButtonAcimaCod = New System.Windows.Forms.RadioButton()
        Me.radioButtonNaoImprimir = New System.Windows.Forms.RadioButton()
        Me.tabPage3 = New System.Windows.Forms.TabPage()
        Me.groupBox14 = New System.Windows.Forms.GroupBox()
        Me.btnImpImgEspecial = New System.Windows.Forms.Button()
        Me.groupBox16 = New System.Windows.Forms.GroupBox()
        Me.txtAnguloImgEsp = New System.Windows.Forms.TextBox()
        Me.groupBox15 = New System.Windows.Forms.GroupBox()
        Me.txtEscalaY = New System.Windows.Forms.TextBox()
        Me.label8 = New System.Windows.Forms.Label()
        Me.txtEscalaX = New System.Windows.Forms.TextBox()
        Me.label7 = New System.Windows.Forms.Label()
        Me.btnCarregaImgEspecial = New System.Windows.Forms.Button()
        Me.txtCaminhoImgEspecial = New System.Windows.Forms.TextBox()
        Me.label6 = New System.Windows.Forms.Label()
        Me.groupBox12 = New System.Windows.Forms.GroupBox()
        Me.btnImpImg = New System.Windows.Forms.Button()
        Me.groupBox13 = New System.Windows.Forms.GroupBox()
        Me.radioButtonPaisagem = New System.Windows.Forms.RadioButton()
        Me.radioButtonRetrato = New System.Windows.Forms.RadioButton()
        Me.btnCarregarImgBmp = New System.Windows.Forms.Button()
        Me.txtCaminhoImg = New System.Windows.Forms.TextBox()
        Me.label5 = New System.Windows.Forms.Label()
        Me.btnImpressaoTestes = New System.Windows.Forms.TabPage()
        Me.groupBox18 = New System.Windows.Forms.GroupBox()
        Me.btnImprimirArquivo = New System.Windows.Forms.Button()
        Me.button3 = New System.Windows.Forms.Button()
        Me.txtCaminhoArquivo = New System.Windows.Forms.TextBox()
        Me.groupBox17 = New System.Windows.Forms.GroupBox()
        Me.btnComandoEspecial = New System.Windows.Forms.Button()
        Me.radioButtonGuilhotinhaParcial = New System.Windows.Forms.RadioButton()
        Me.radioButtonGuilhotinhaTotal = New System.Windows.Forms.RadioButton()
        Me.radioButtonSaltoLinha = New System.Windows.Forms.RadioButton()
        Me.radioButtonAbrirGaveta = New System.Windows.Forms.RadioButton()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.GroupBox23.SuspendLayout()
        Me.GroupBox24.SuspendLayout()
        Me.GroupBox21.SuspendLayout()
        Me.GroupBox22.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        Me.GroupBox25.SuspendLayout()
        Me.GroupBox26.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox27.SuspendLayout()
        Me.GroupBox28.SuspendLayout()
        Me.GroupBox29.SuspendLayout()
        Me.GroupBox30.SuspendLayout()
        Me.GroupBox31.SuspendLayout()
        Me.GroupBox32.SuspendLayout()
        Me.GroupBox33.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        Me.Centralizar.SuspendLayout()
        Me.tbControl.SuspendLayout()
        Me.tabPage1.SuspendLayout()
        Me.groupBox5.SuspendLayout()
        Me.groupBox2.SuspendLayout()
        Me.groupBox4.SuspendLayout()
        Me.groupBox3.SuspendLayout()
        Me.groupBox1.SuspendLayout()
        Me.tabPage2.SuspendLayout()
        Me.groupBox10.SuspendLayout()
        Me.groupBox11.SuspendLayout()
        Me.groupBox8.SuspendLayout()
        Me.groupBox9.SuspendLayout()
        Me.groupBox6.SuspendLayout()
        Me.groupBox7.SuspendLayout()
        Me.tabPage3.SuspendLayout()
        Me.groupBox14.SuspendLayout()
        Me.groupBox16.SuspendLayout()
        Me.groupBox15.SuspendLayout()
        Me.groupBox12.SuspendLayout()
        Me.groupBox13.SuspendLayout()
        Me.btnImpressaoTestes.SuspendLayout()
        Me.groupBox18.SuspendLayout()
        Me.groupBox17.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox23
        '
        Me.GroupBox23.Controls.Add(Me.radCorpElite)
        Me.GroupBox23.Controls.Add(Me.radCorpNomal)
        Me.GroupBox23.Controls.Add(Me.radCorpComprimido)
        Me.GroupBox23.Location = New System.Drawing.Point(544, 118)
        Me.GroupBox23.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox23.Size = New System.Drawing.Size(312, 59)
        Me.GroupBox23.TabIndex = 6
        Me.GroupBox23.TabStop = False
        Me.GroupBox23.Text = "Tipo de letra"
        '
        'radCorpElite
        '
        Me.radCorpElite.AutoSize = True
        Me.radCorpElite.Location = New System.Drawing.Point(229, 23)
        Me.radCorpElite.Margin = New System.Windows.Forms.Padding(4)
        Me.radCorpElite.Name = "radCorpElite"
        Me.radCorpElite.Size = New System.Drawing.Size(56, 21)
        Me.radCorpElite.TabIndex = 2
        Me.radCorpElite.TabStop = True
        Me.radCorpElite.Text = "Elite"
        Me.radCorpElite.UseVisualStyleBackColor = True
        '
        'radCorpNomal
        '
        Me.radCorpNomal.AutoSize = True
        Me.radCorpNomal.Location = New System.Drawing.Point(140, 23)
        Me.radCorpNomal.Margin = New System.Windows.Forms.Padding(4)
        Me.radCorpNomal.Name = "radCorpNomal"
        Me.radCorpNomal.Size = New System.Drawing.Size(74, 21)
        Me.radCorpNomal.TabIndex = 1
        Me.radCorpNomal.TabStop = True
        Me.radCorpNomal.Text = "Normal"
        Me.radCorpNomal.UseVisualStyleBackColor = True
        '
        'radCorpComprimido
        '
        Me.radCorpComprimido.AutoSize = True
        Me.radCorpComprimido.Location = New System.Drawing.Point(28, 22)
        Me.radCorpComprimido.Margin = New System.Windows.Forms.Padding(4)
        Me.radCorpComprimido.Name = "radCorpComprimido"
        Me.radCorpComprimido.Size = New System.Drawing.Size(103, 21)
        Me.radCorpComprimido.TabIndex = 0
        Me.radCorpComprimido.TabStop = True
        Me.radCorpComprimido.Text = "Comprimido"
        Me.radCorpComprimido.UseVisualStyleBackColor = True
        '
        'GroupBox24
        '
        Me.GroupBox24.Controls.Add(Me.ckbxCorpEnfatizado)
        Me.GroupBox24.Controls.Add(Me.ckbxCorpExpandido)
        Me.GroupBox24.Controls.Add(Me.ckbxCorpSublinhado)
        Me.GroupBox24.Controls.Add(Me.ckbxCorpItalico)
        Me.GroupBox24.Location = New System.Drawing.Point(283, 118)
        Me.GroupBox24.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox24.Size = New System.Drawing.Size(253, 80)
        Me.GroupBox24.TabIndex = 5
        Me.GroupBox24.TabStop = False
        Me.GroupBox24.Text = "Corpo"
        '
        'ckbxCorpEnfatizado
        '
        Me.ckbxCorpEnfatizado.AutoSize = True
        Me.ckbxCorpEnfatizado.Location = New System.Drawing.Point(140, 52)
        Me.ckbxCorpEnfatizado.Margin = New System.Windows.Forms.Padding(4)
        Me.ckbxCorpEnfatizado.Name = "ckbxCorpEnfatizado"
        Me.ckbxCorpEnfatizado.Size = New System.Drawing.Size(97, 21)
        Me.ckbxCorpEnfatizado.TabIndex = 7
        Me.ckbxCorpEnfatizado.Text = "Enfatizado"
        Me.ckbxCorpEnfatizado.UseVisualStyleBackColor = True
        '
        'ckbxCorpExpandido
        '
        Me.ckbxCorpExpandido.AutoSize = True
        Me.ckbxCorpExpandido.Location = New System.Drawing.Point(140, 23)
        Me.ckbxCorpExpandido.Margin = New System.Windows.Forms.Padding(4)
        Me.ckbxCorpExpandido.Name = "ckbxCorpExpandido"
        Me.ckbxCorpExpandido.Size = New System.Drawing.Size(96, 21)
        Me.ckbxCorpExpandido.TabIndex = 6
        Me.ckbxCorpExpandido.Text = "Expandido"
        Me.ckbxCorpExpandido.UseVisualStyleBackColor = True
        '
        'ckbxCorpSublinhado
        '
        Me.ckbxCorpSublinhado.AutoSize = True
        Me.ckbxCorpSublinhado.Location = New System.Drawing.Point(27, 53)
        Me.ckbxCorpSublinhado.Margin = New System.Windows.Forms.Padding(4)
        Me.ckbxCorpSublinhado.Name = "ckbxCorpSublinhado"
        Me.ckbxCorpSublinhado.Size = New System.Drawing.Size(101, 21)
        Me.ckbxCorpSublinhado.TabIndex = 5
        Me.ckbxCorpSublinhado.Text = "Sublinhado"
        Me.ckbxCorpSublinhado.UseVisualStyleBackColor = True
        '
        'ckbxCorpItalico
        '
        Me.ckbxCorpItalico.AutoSize = True
        Me.ckbxCorpItalico.Location = New System.Drawing.Point(27, 23)
        Me.ckbxCorpItalico.Margin = New System.Windows.Forms.Padding(4)
        Me.ckbxCorpItalico.Name = "ckbxCorpItalico"
        Me.ckbxCorpItalico.Size = New System.Drawing.Size(66, 21)
        Me.ckbxCorpItalico.TabIndex = 4
        Me.ckbxCorpItalico.Text = "Itálico"
        Me.ckbxCorpItalico.UseVisualStyleBackColor = True
        '
        'txtrodape
        '
        Me.txtrodape.Location = New System.Drawing.Point(8, 202)
        Me.txtrodape.Margin = New System.Windows.Forms.Padding(4)
        Me.txtrodape.Multiline = True
        Me.txtrodape.Name = "txtrodape"
        Me.txtrodape.Size = New System.Drawing.Size(240, 73)
        Me.txtrodape.TabIndex = 4
        Me.txtrodape.Text = "Data hora limite para retirada"
        '
        'txtcorpo
        '
        Me.txtcorpo.Location = New System.Drawing.Point(8, 143)
        Me.txtcorpo.Margin = New System.Windows.Forms.Padding(4)
        Me.txtcorpo.Multiline = True
        Me.txtcorpo.Name = "txtcorpo"
        Me.txtcorpo.Size = New System.Drawing.Size(240, 51)
        Me.txtcorpo.TabIndex = 3
        Me.txtcorpo.Text = "Qtd: 1 espeto frango"
        '
        'GroupBox21
        '
        Me.GroupBox21.Controls.Add(Me.radCabElite)
        Me.GroupBox21.Controls.Add(Me.radCabNomal)
        Me.GroupBox21.Controls.Add(Me.radCabComprimido)
        Me.GroupBox21.Location = New System.Drawing.Point(544, 31)
        Me.GroupBox21.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox21.Size = New System.Drawing.Size(312, 59)
        Me.GroupBox21.TabIndex = 2
        Me.GroupBox21.TabStop = False
        Me.GroupBox21.Text = "Tipo de letra"
        '
        'radCabElite
        '
        Me.radCabElite.AutoSize = True
        Me.radCabElite.Location = New System.Drawing.Point(229, 23)
        Me.radCabElite.Margin = New System.Windows.Forms.Padding(4)
        Me.radCabElite.Name = "radCabElite"
        Me.radCabElite.Size = New System.Drawing.Size(56, 21)
        Me.radCabElite.TabIndex = 2
        Me.radCabElite.TabStop = True
        Me.radCabElite.Text = "Elite"
        Me.radCabElite.UseVisualStyleBackColor = True
        '
        'radCabNomal
        '
        Me.radCabNomal.AutoSize = True
        Me.radCabNomal.Location = New System.Drawing.Point(140, 23)
        Me.radCabNomal.Margin = New System.Windows.Forms.Padding(4)
        Me.radCabNomal.Name = "radCabNomal"
        Me.radCabNomal.Size = New System.Drawing.Size(74, 21)
        Me.radCabNomal.TabIndex = 1
        Me.radCabNomal.TabStop = True
        Me.radCabNomal.Text = "Normal"
        Me.radCabNomal.UseVisualStyleBackColor = True
        '
        'radCabComprimido
        '
        Me.radCabComprimido.AutoSize = True
        Me.radCabComprimido.Location = New System.Drawing.Point(28, 22)
        Me.radCabComprimido.Margin = New System.Windows.Forms.Padding(4)
        Me.radCabComprimido.Name = "radCabComprimido"
        Me.radCabComprimido.Size = New System.Drawing.Size(103, 21)
        Me.radCabComprimido.TabIndex = 0
        Me.radCabComprimido.TabStop = True
        Me.radCabComprimido.Text = "Comprimido"
        Me.radCabComprimido.UseVisualStyleBackColor = True
        '
        'txtCabecalho
        '
        Me.txtCabecalho.Location = New System.Drawing.Point(8, 31)
        Me.txtCabecalho.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCabecalho.Multiline = True
        Me.txtCabecalho.Name = "txtCabecalho"
        Me.txtCabecalho.Size = New System.Drawing.Size(240, 102)
        Me.txtCabecalho.TabIndex = 0
        Me.txtCabecalho.Text = "cabeçalho empresa" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "segunda linha"
        '
        'GroupBox22
        '
        Me.GroupBox22.Controls.Add(Me.ckbxCabEnfatizado)
        Me.GroupBox22.Controls.Add(Me.ckbxCabExpandido)
        Me.GroupBox22.Controls.Add(Me.ckbxCabSblinhado)
        Me.GroupBox22.Controls.Add(Me.ckbxCabItalico)
        Me.GroupBox22.Location = New System.Drawing.Point(283, 31)
        Me.GroupBox22.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox22.Size = New System.Drawing.Size(253, 80)
        Me.GroupBox22.TabIndex = 1
        Me.GroupBox22.TabStop = False
        Me.GroupBox22.Text = "Cabeçalho"
        '
        'ckbxCabEnfatizado
        '
        Me.ckbxCabEnfatizado.AutoSize = True
        Me.ckbxCabEnfatizado.Location = New System.Drawing.Point(140, 52)
        Me.ckbxCabEnfatizado.Margin = New System.Windows.Forms.Padding(4)
        Me.ckbxCabEnfatizado.Name = "ckbxCabEnfatizado"
        Me.ckbxCabEnfatizado.Size = New System.Drawing.Size(97, 21)
        Me.ckbxCabEnfatizado.TabIndex = 7
        Me.ckbxCabEnfatizado.Text = "Enfatizado"
        Me.ckbxCabEnfatizado.UseVisualStyleBackColor = True
        '
        'ckbxCabExpandido
        '
        Me.ckbxCabExpandido.AutoSize = True
        Me.ckbxCabExpandido.Location = New System.Drawing.Point(140, 23)
        Me.ckbxCabExpandido.Margin = New System.Windows.Forms.Padding(4)
        Me.ckbxCabExpandido.Name = "ckbxCabExpandido"
        Me.ckbxCabExpandido.Size = New System.Drawing.Size(96, 21)
        Me.ckbxCabExpandido.TabIndex = 6
        Me.ckbxCabExpandido.Text = "Expandido"
        Me.ckbxCabExpandido.UseVisualStyleBackColor = True
        '
        'ckbxCabSblinhado
        '
        Me.ckbxCabSblinhado.AutoSize = True
        Me.ckbxCabSblinhado.Location = New System.Drawing.Point(27, 53)
        Me.ckbxCabSblinhado.Margin = New System.Windows.Forms.Padding(4)
        Me.ckbxCabSblinhado.Name = "ckbxCabSblinhado"
        Me.ckbxCabSblinhado.Size = New System.Drawing.Size(101, 21)
        Me.ckbxCabSblinhado.TabIndex = 5
        Me.ckbxCabSblinhado.Text = "Sublinhado"
        Me.ckbxCabSblinhado.UseVisualStyleBackColor = True
        '
        'ckbxCabItalico
        '
        Me.ckbxCabItalico.AutoSize = True
        Me.ckbxCabItalico.Location = New System.Drawing.Point(27, 23)
        Me.ckbxCabItalico.Margin = New System.Windows.Forms.Padding(4)
        Me.ckbxCabItalico.Name = "ckbxCabItalico"
        Me.ckbxCabItalico.Size = New System.Drawing.Size(66, 21)
        Me.ckbxCabItalico.TabIndex = 4
        Me.ckbxCabItalico.Text = "Itálico"
        Me.ckbxCabItalico.UseVisualStyleBackColor = True
        '
        'radioButtonCODE93
        '
        Me.radioButtonCODE93.AutoSize = True
        Me.radioButtonCODE93.Location = New System.Drawing.Point(469, 38)
        Me.radioButtonCODE93.Margin = New System.Windows.Forms.Padding(4)
        Me.radioButtonCODE93.Name = "radioButtonCODE93"
        Me.radioButtonCODE93.Size = New System.Drawing.Size(88, 21)
        Me.radioButtonCODE93.TabIndex = 10
        Me.radioButtonCODE93.TabStop = True
        Me.radioButtonCODE93.Text = "CODE 93"
        Me.radioButtonCODE93.UseVisualStyleBackColor = True
        '
        'radioButtonUPCA
        '
        Me.radioButtonUPCA.AutoSize = True
        Me.radioButtonUPCA.Location = New System.Drawing.Point(469, 97)
        Me.radioButtonUPCA.Margin = New System.Windows.Forms.Padding(4)
        Me.radioButtonUPCA.Name = "radioButtonUPCA"
        Me.radioButtonUPCA.Size = New System.Drawing.Size(66, 21)
        Me.radioButtonUPCA.TabIndex = 12
        Me.radioButtonUPCA.TabStop = True
        Me.radioButtonUPCA.Text = "UPCA"
        Me.radioButtonUPCA.UseVisualStyleBackColor = True
        '
        'radioButtonITF
        '
        Me.radioButtonITF.AutoSize = True
        Me.radioButtonITF.Location = New System.Drawing.Point(469, 68)
        Me.radioButtonITF.Margin = New System.Windows.Forms.Padding(4)
        Me.radioButtonITF.Name = "radioButtonITF"
        Me.radioButtonITF.Size = New System.Drawing.Size(49, 21)
        Me.radioButtonITF.TabIndex = 11
        Me.radioButtonITF.TabStop = True
        Me.radioButtonITF.Text = "ITF"
        Me.radioButtonITF.UseVisualStyleBackColor = True
        '
        'radioButtonPlessey
        '
        Me.radioButtonPlessey.AutoSize = True
        Me.radioButtonPlessey.Location = New System.Drawing.Point(319, 97)
        Me.radioButtonPlessey.Margin = New System.Windows.Forms.Padding(4)
        Me.radioButtonPlessey.Name = "radioButtonPlessey"
        Me.radioButtonPlessey.Size = New System.Drawing.Size(91, 21)
        Me.radioButtonPlessey.TabIndex = 9
        Me.radioButtonPlessey.TabStop = True
        Me.radioButtonPlessey.Text = "PLESSEY"
        Me.radioButtonPlessey.UseVisualStyleBackColor = True
        '
        'radioButtonISBN
        '
        Me.radioButtonISBN.AutoSize = True
        Me.radioButtonISBN.Location = New System.Drawing.Point(319, 68)
        Me.radioButtonISBN.Margin = New System.Windows.Forms.Padding(4)
        Me.radioButtonISBN.Name = "radioButtonISBN"
        Me.radioButtonISBN.Size = New System.Drawing.Size(60, 21)
        Me.radioButtonISBN.TabIndex = 8
        Me.radioButtonISBN.TabStop = True
        Me.radioButtonISBN.Text = "ISBN"
        Me.radioButtonISBN.UseVisualStyleBackColor = True
        '
        'btnCancelar
        '
        Me.btnCancelar.BackColor = System.Drawing.Color.GreenYellow
        Me.btnCancelar.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.Location = New System.Drawing.Point(869, 571)
        Me.btnCancelar.Margin = New System.Windows.Forms.Padding(4)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(144, 46)
        Me.btnCancelar.TabIndex = 13
        Me.btnCancelar.Text = "Sair"
        Me.btnCancelar.UseVisualStyleBackColor = False
        '
        'txtCodigoBarras
        '
        Me.txtCodigoBarras.Location = New System.Drawing.Point(13, 48)
        Me.txtCodigoBarras.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCodigoBarras.Name = "txtCodigoBarras"
        Me.txtCodigoBarras.Size = New System.Drawing.Size(600, 22)
        Me.txtCodigoBarras.TabIndex = 1
        Me.txtCodigoBarras.Text = "123456"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.GroupBox20)
        Me.TabPage4.Location = New System.Drawing.Point(4, 25)
        Me.TabPage4.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage4.Size = New System.Drawing.Size(985, 382)
        Me.TabPage4.TabIndex = 4
        Me.TabPage4.Text = "Configurar Cupom Pedido"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'GroupBox20
        '
        Me.GroupBox20.Controls.Add(Me.btnSalvarCupomPedido)
        Me.GroupBox20.Controls.Add(Me.btnImprimirCupom)
        Me.GroupBox20.Controls.Add(Me.GroupBox25)
        Me.GroupBox20.Controls.Add(Me.GroupBox26)
        Me.GroupBox20.Controls.Add(Me.GroupBox23)
        Me.GroupBox20.Controls.Add(Me.GroupBox24)
        Me.GroupBox20.Controls.Add(Me.txtrodape)
        Me.GroupBox20.Controls.Add(Me.txtcorpo)
        Me.GroupBox20.Controls.Add(Me.GroupBox21)
        Me.GroupBox20.Controls.Add(Me.GroupBox22)
        Me.GroupBox20.Controls.Add(Me.txtCabecalho)
        Me.GroupBox20.Location = New System.Drawing.Point(41, 25)
        Me.GroupBox20.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox20.Size = New System.Drawing.Size(933, 347)
        Me.GroupBox20.TabIndex = 3
        Me.GroupBox20.TabStop = False
        Me.GroupBox20.Text = "Impressão de texto formatado (Formata TX)"
        '
        'btnSalvarCupomPedido
        '
        Me.btnSalvarCupomPedido.Location = New System.Drawing.Point(700, 311)
        Me.btnSalvarCupomPedido.Margin = New System.Windows.Forms.Padding(4)
        Me.btnSalvarCupomPedido.Name = "btnSalvarCupomPedido"
        Me.btnSalvarCupomPedido.Size = New System.Drawing.Size(100, 28)
        Me.btnSalvarCupomPedido.TabIndex = 9
        Me.btnSalvarCupomPedido.Text = "Salvar"
        Me.btnSalvarCupomPedido.UseVisualStyleBackColor = True
        '
        'btnImprimirCupom
        '
        Me.btnImprimirCupom.Location = New System.Drawing.Point(825, 311)
        Me.btnImprimirCupom.Margin = New System.Windows.Forms.Padding(4)
        Me.btnImprimirCupom.Name = "btnImprimirCupom"
        Me.btnImprimirCupom.Size = New System.Drawing.Size(100, 28)
        Me.btnImprimirCupom.TabIndex = 3
        Me.btnImprimirCupom.Text = "Imprimir"
        Me.btnImprimirCupom.UseVisualStyleBackColor = True
        '
        'GroupBox25
        '
        Me.GroupBox25.Controls.Add(Me.radRodElite)
        Me.GroupBox25.Controls.Add(Me.radRodNomal)
        Me.GroupBox25.Controls.Add(Me.radRodComprimido)
        Me.GroupBox25.Location = New System.Drawing.Point(544, 206)
        Me.GroupBox25.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox25.Size = New System.Drawing.Size(312, 59)
        Me.GroupBox25.TabIndex = 8
        Me.GroupBox25.TabStop = False
        Me.GroupBox25.Text = "Tipo de letra"
        '
        'radRodElite
        '
        Me.radRodElite.AutoSize = True
        Me.radRodElite.Location = New System.Drawing.Point(229, 23)
        Me.radRodElite.Margin = New System.Windows.Forms.Padding(4)
        Me.radRodElite.Name = "radRodElite"
        Me.radRodElite.Size = New System.Drawing.Size(56, 21)
        Me.radRodElite.TabIndex = 2
        Me.radRodElite.TabStop = True
        Me.radRodElite.Text = "Elite"
        Me.radRodElite.UseVisualStyleBackColor = True
        '
        'radRodNomal
        '
        Me.radRodNomal.AutoSize = True
        Me.radRodNomal.Location = New System.Drawing.Point(140, 23)
        Me.radRodNomal.Margin = New System.Windows.Forms.Padding(4)
        Me.radRodNomal.Name = "radRodNomal"
        Me.radRodNomal.Size = New System.Drawing.Size(74, 21)
        Me.radRodNomal.TabIndex = 1
        Me.radRodNomal.TabStop = True
        Me.radRodNomal.Text = "Normal"
        Me.radRodNomal.UseVisualStyleBackColor = True
        '
        'radRodComprimido
        '
        Me.radRodComprimido.AutoSize = True
        Me.radRodComprimido.Location = New System.Drawing.Point(28, 22)
        Me.radRodComprimido.Margin = New System.Windows.Forms.Padding(4)
        Me.radRodComprimido.Name = "radRodComprimido"
        Me.radRodComprimido.Size = New System.Drawing.Size(103, 21)
        Me.radRodComprimido.TabIndex = 0
        Me.radRodComprimido.TabStop = True
        Me.radRodComprimido.Text = "Comprimido"
        Me.radRodComprimido.UseVisualStyleBackColor = True
        '
        'GroupBox26
        '
        Me.GroupBox26.Controls.Add(Me.ckbxRodEnfatizado)
        Me.GroupBox26.Controls.Add(Me.ckbxRodExpandido)
        Me.GroupBox26.Controls.Add(Me.ckbxRodSublinhado)
        Me.GroupBox26.Controls.Add(Me.ckbxRodItalico)
        Me.GroupBox26.Location = New System.Drawing.Point(283, 206)
        Me.GroupBox26.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox26.Size = New System.Drawing.Size(253, 80)
        Me.GroupBox26.TabIndex = 7
        Me.GroupBox26.TabStop = False
        Me.GroupBox26.Text = "Rodape"
        '
        'ckbxRodEnfatizado
        '
        Me.ckbxRodEnfatizado.AutoSize = True
        Me.ckbxRodEnfatizado.Location = New System.Drawing.Point(140, 52)
        Me.ckbxRodEnfatizado.Margin = New System.Windows.Forms.Padding(4)
        Me.ckbxRodEnfatizado.Name = "ckbxRodEnfatizado"
        Me.ckbxRodEnfatizado.Size = New System.Drawing.Size(97, 21)
        Me.ckbxRodEnfatizado.TabIndex = 7
        Me.ckbxRodEnfatizado.Text = "Enfatizado"
        Me.ckbxRodEnfatizado.UseVisualStyleBackColor = True
        '
        'ckbxRodExpandido
        '
        Me.ckbxRodExpandido.AutoSize = True
        Me.ckbxRodExpandido.Location = New System.Drawing.Point(140, 23)
        Me.ckbxRodExpandido.Margin = New System.Windows.Forms.Padding(4)
        Me.ckbxRodExpandido.Name = "ckbxRodExpandido"
        Me.ckbxRodExpandido.Size = New System.Drawing.Size(96, 21)
        Me.ckbxRodExpandido.TabIndex = 6
        Me.ckbxRodExpandido.Text = "Expandido"
        Me.ckbxRodExpandido.UseVisualStyleBackColor = True
        '
        'ckbxRodSublinhado
        '
        Me.ckbxRodSublinhado.AutoSize = True
        Me.ckbxRodSublinhado.Location = New System.Drawing.Point(27, 53)
        Me.ckbxRodSublinhado.Margin = New System.Windows.Forms.Padding(4)
        Me.ckbxRodSublinhado.Name = "ckbxRodSublinhado"
        Me.ckbxRodSublinhado.Size = New System.Drawing.Size(101, 21)
        Me.ckbxRodSublinhado.TabIndex = 5
        Me.ckbxRodSublinhado.Text = "Sublinhado"
        Me.ckbxRodSublinhado.UseVisualStyleBackColor = True
        '
        'ckbxRodItalico
        '
        Me.ckbxRodItalico.AutoSize = True
        Me.ckbxRodItalico.Location = New System.Drawing.Point(27, 23)
        Me.ckbxRodItalico.Margin = New System.Windows.Forms.Padding(4)
        Me.ckbxRodItalico.Name = "ckbxRodItalico"
        Me.ckbxRodItalico.Size = New System.Drawing.Size(66, 21)
        Me.ckbxRodItalico.TabIndex = 4
        Me.ckbxRodItalico.Text = "Itálico"
        Me.ckbxRodItalico.UseVisualStyleBackColor = True
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.GroupBox27)
        Me.TabPage5.Location = New System.Drawing.Point(4, 25)
        Me.TabPage5.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage5.Size = New System.Drawing.Size(985, 382)
        Me.TabPage5.TabIndex = 5
        Me.TabPage5.Text = "Configurar Cupom Padrao"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'GroupBox27
        '
        Me.GroupBox27.Controls.Add(Me.btnSalvarImpPadrao)
        Me.GroupBox27.Controls.Add(Me.btnImpressaoPadrao)
        Me.GroupBox27.Controls.Add(Me.GroupBox28)
        Me.GroupBox27.Controls.Add(Me.GroupBox29)
        Me.GroupBox27.Controls.Add(Me.GroupBox30)
        Me.GroupBox27.Controls.Add(Me.GroupBox31)
        Me.GroupBox27.Controls.Add(Me.txtRodapePadrao)
        Me.GroupBox27.Controls.Add(Me.txtCorpoPadrao)
        Me.GroupBox27.Controls.Add(Me.GroupBox32)
        Me.GroupBox27.Controls.Add(Me.GroupBox33)
        Me.GroupBox27.Controls.Add(Me.txtCabecalhoPadrao)
        Me.GroupBox27.Location = New System.Drawing.Point(24, 16)
        Me.GroupBox27.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox27.Name = "GroupBox27"
        Me.GroupBox27.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox27.Size = New System.Drawing.Size(933, 347)
        Me.GroupBox27.TabIndex = 4
        Me.GroupBox27.TabStop = False
        Me.GroupBox27.Text = "Impressão de texto formatado (Formata TX)"
        '
        'btnSalvarImpPadrao
        '
        Me.btnSalvarImpPadrao.Location = New System.Drawing.Point(700, 311)
        Me.btnSalvarImpPadrao.Margin = New System.Windows.Forms.Padding(4)
        Me.btnSalvarImpPadrao.Name = "btnSalvarImpPadrao"
        Me.btnSalvarImpPadrao.Size = New System.Drawing.Size(100, 28)
        Me.btnSalvarImpPadrao.TabIndex = 9
        Me.btnSalvarImpPadrao.Text = "Salvar"
        Me.btnSalvarImpPadrao.UseVisualStyleBackColor = True
        '
        'btnImpressaoPadrao
        '
        Me.btnImpressaoPadrao.Location = New System.Drawing.Point(825, 311)
        Me.btnImpressaoPadrao.Margin = New System.Windows.Forms.Padding(4)
        Me.btnImpressaoPadrao.Name = "btnImpressaoPadrao"
        Me.btnImpressaoPadrao.Size = New System.Drawing.Size(100, 28)
        Me.btnImpressaoPadrao.TabIndex = 3
        Me.btnImpressaoPadrao.Text = "Imprimir"
        Me.btnImpressaoPadrao.UseVisualStyleBackColor = True
        '
        'GroupBox28
        '
        Me.GroupBox28.Controls.Add(Me.radRodElitePadrao)
        Me.GroupBox28.Controls.Add(Me.radRodNormalPadao)
        Me.GroupBox28.Controls.Add(Me.radRodComprimidoPadrao)
        Me.GroupBox28.Location = New System.Drawing.Point(544, 206)
        Me.GroupBox28.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox28.Name = "GroupBox28"
        Me.GroupBox28.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox28.Size = New System.Drawing.Size(312, 59)
        Me.GroupBox28.TabIndex = 8
        Me.GroupBox28.TabStop = False
        Me.GroupBox28.Text = "Tipo de letra"
        '
        'radRodElitePadrao
        '
        Me.radRodElitePadrao.AutoSize = True
        Me.radRodElitePadrao.Location = New System.Drawing.Point(229, 23)
        Me.radRodElitePadrao.Margin = New System.Windows.Forms.Padding(4)
        Me.radRodElitePadrao.Name = "radRodElitePadrao"
        Me.radRodElitePadrao.Size = New System.Drawing.Size(56, 21)
        Me.radRodElitePadrao.TabIndex = 2
        Me.radRodElitePadrao.TabStop = True
        Me.radRodElitePadrao.Text = "Elite"
        Me.radRodElitePadrao.UseVisualStyleBackColor = True
        '
        'radRodNormalPadao
        '
        Me.radRodNormalPadao.AutoSize = True
        Me.radRodNormalPadao.Location = New System.Drawing.Point(140, 23)
        Me.radRodNormalPadao.Margin = New System.Windows.Forms.Padding(4)
        Me.radRodNormalPadao.Name = "radRodNormalPadao"
        Me.radRodNormalPadao.Size = New System.Drawing.Size(74, 21)
        Me.radRodNormalPadao.TabIndex = 1
        Me.radRodNormalPadao.TabStop = True
        Me.radRodNormalPadao.Text = "Normal"
        Me.radRodNormalPadao.UseVisualStyleBackColor = True
        '
        'radRodComprimidoPadrao
        '
        Me.radRodComprimidoPadrao.AutoSize = True
        Me.radRodComprimidoPadrao.Location = New System.Drawing.Point(28, 22)
        Me.radRodComprimidoPadrao.Margin = New System.Windows.Forms.Padding(4)
        Me.radRodComprimidoPadrao.Name = "radRodComprimidoPadrao"
        Me.radRodComprimidoPadrao.Size = New System.Drawing.Size(103, 21)
        Me.radRodComprimidoPadrao.TabIndex = 0
        Me.radRodComprimidoPadrao.TabStop = True
        Me.radRodComprimidoPadrao.Text = "Comprimido"
        Me.radRodComprimidoPadrao.UseVisualStyleBackColor = True
        '
        'GroupBox29
        '
        Me.GroupBox29.Controls.Add(Me.ckbxRodEnfatizadoPadrao)
        Me.GroupBox29.Controls.Add(Me.ckbxRodExpandidoPadrao)
        Me.GroupBox29.Controls.Add(Me.ckbxRodSublinhadoPadao)
        Me.GroupBox29.Controls.Add(Me.ckbxRodItalicoPadao)
        Me.GroupBox29.Location = New System.Drawing.Point(283, 206)
        Me.GroupBox29.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox29.Name = "GroupBox29"
        Me.GroupBox29.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox29.Size = New System.Drawing.Size(253, 80)
        Me.GroupBox29.TabIndex = 7
        Me.GroupBox29.TabStop = False
        Me.GroupBox29.Text = "Rodape"
        '
        'ckbxRodEnfatizadoPadrao
        '
        Me.ckbxRodEnfatizadoPadrao.AutoSize = True
        Me.ckbxRodEnfatizadoPadrao.Location = New System.Drawing.Point(140, 52)
        Me.ckbxRodEnfatizadoPadrao.Margin = New System.Windows.Forms.Padding(4)
        Me.ckbxRodEnfatizadoPadrao.Name = "ckbxRodEnfatizadoPadrao"
        Me.ckbxRodEnfatizadoPadrao.Size = New System.Drawing.Size(97, 21)
        Me.ckbxRodEnfatizadoPadrao.TabIndex = 7
        Me.ckbxRodEnfatizadoPadrao.Text = "Enfatizado"
        Me.ckbxRodEnfatizadoPadrao.UseVisualStyleBackColor = True
        '
        'ckbxRodExpandidoPadrao
        '
        Me.ckbxRodExpandidoPadrao.AutoSize = True
        Me.ckbxRodExpandidoPadrao.Location = New System.Drawing.Point(140, 23)
        Me.ckbxRodExpandidoPadrao.Margin = New System.Windows.Forms.Padding(4)
        Me.ckbxRodExpandidoPadrao.Name = "ckbxRodExpandidoPadrao"
        Me.ckbxRodExpandidoPadrao.Size = New System.Drawing.Size(96, 21)
        Me.ckbxRodExpandidoPadrao.TabIndex = 6
        Me.ckbxRodExpandidoPadrao.Text = "Expandido"
        Me.ckbxRodExpandidoPadrao.UseVisualStyleBackColor = True
        '
        'ckbxRodSublinhadoPadao
        '
        Me.ckbxRodSublinhadoPadao.AutoSize = True
        Me.ckbxRodSublinhadoPadao.Location = New System.Drawing.Point(27, 53)
        Me.ckbxRodSublinhadoPadao.Margin = New System.Windows.Forms.Padding(4)
        Me.ckbxRodSublinhadoPadao.Name = "ckbxRodSublinhadoPadao"
        Me.ckbxRodSublinhadoPadao.Size = New System.Drawing.Size(101, 21)
        Me.ckbxRodSublinhadoPadao.TabIndex = 5
        Me.ckbxRodSublinhadoPadao.Text = "Sublinhado"
        Me.ckbxRodSublinhadoPadao.UseVisualStyleBackColor = True
        '
        'ckbxRodItalicoPadao
        '
        Me.ckbxRodItalicoPadao.AutoSize = True
        Me.ckbxRodItalicoPadao.Location = New System.Drawing.Point(27, 23)
        Me.ckbxRodItalicoPadao.Margin = New System.Windows.Forms.Padding(4)
        Me.ckbxRodItalicoPadao.Name = "ckbxRodItalicoPadao"
        Me.ckbxRodItalicoPadao.Size = New System.Drawing.Size(66, 21)
        Me.ckbxRodItalicoPadao.TabIndex = 4
        Me.ckbxRodItalicoPadao.Text = "Itálico"
        Me.ckbxRodItalicoPadao.UseVisualStyleBackColor = True
        '
        'GroupBox30
        '
        Me.GroupBox30.Controls.Add(Me.radCorpElitePadao)
        Me.GroupBox30.Controls.Add(Me.radCorpNormalPadrao)
        Me.GroupBox30.Controls.Add(Me.radCorpComprimidoPadao)
        Me.GroupBox30.Location = New System.Drawing.Point(544, 118)
        Me.GroupBox30.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox30.Name = "GroupBox30"
        Me.GroupBox30.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox30.Size = New System.Drawing.Size(312, 59)
        Me.GroupBox30.TabIndex = 6
        Me.GroupBox30.TabStop = False
        Me.GroupBox30.Text = "Tipo de letra"
        '
        'radCorpElitePadao
        '
        Me.radCorpElitePadao.AutoSize = True
        Me.radCorpElitePadao.Location = New System.Drawing.Point(229, 23)
        Me.radCorpElitePadao.Margin = New System.Windows.Forms.Padding(4)
        Me.radCorpElitePadao.Name = "radCorpElitePadao"
        Me.radCorpElitePadao.Size = New System.Drawing.Size(56, 21)
        Me.radCorpElitePadao.TabIndex = 2
        Me.radCorpElitePadao.TabStop = True
        Me.radCorpElitePadao.Text = "Elite"
        Me.radCorpElitePadao.UseVisualStyleBackColor = True
        '
        'radCorpNormalPadrao
        '
        Me.radCorpNormalPadrao.AutoSize = True
        Me.radCorpNormalPadrao.Location = New System.Drawing.Point(140, 23)
        Me.radCorpNormalPadrao.Margin = New System.Windows.Forms.Padding(4)
        Me.radCorpNormalPadrao.Name = "radCorpNormalPadrao"
        Me.radCorpNormalPadrao.Size = New System.Drawing.Size(74, 21)
        Me.radCorpNormalPadrao.TabIndex = 1
        Me.radCorpNormalPadrao.TabStop = True
        Me.radCorpNormalPadrao.Text = "Normal"
        Me.radCorpNormalPadrao.UseVisualStyleBackColor = True
        '
        'radCorpComprimidoPadao
        '
        Me.radCorpComprimidoPadao.AutoSize = True
        Me.radCorpComprimidoPadao.Location = New System.Drawing.Point(28, 22)
        Me.radCorpComprimidoPadao.Margin = New System.Windows.Forms.Padding(4)
        Me.radCorpComprimidoPadao.Name = "radCorpComprimidoPadao"
        Me.radCorpComprimidoPadao.Size = New System.Drawing.Size(103, 21)
        Me.radCorpComprimidoPadao.TabIndex = 0
        Me.radCorpComprimidoPadao.TabStop = True
        Me.radCorpComprimidoPadao.Text = "Comprimido"
        Me.radCorpComprimidoPadao.UseVisualStyleBackColor = True
        '
        'GroupBox31
        '
        Me.GroupBox31.Controls.Add(Me.ckbxCorpEnfatizadoPadrao)
        Me.GroupBox31.Controls.Add(Me.ckbxCorpExpandidoPadao)
        Me.GroupBox31.Controls.Add(Me.ckbxCorpSublinhadoPadao)
        Me.GroupBox31.Controls.Add(Me.ckbxCorpItalicoPadrao)
        Me.GroupBox31.Location = New System.Drawing.Point(283, 118)
        Me.GroupBox31.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox31.Name = "GroupBox31"
        Me.GroupBox31.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox31.Size = New System.Drawing.Size(253, 80)
        Me.GroupBox31.TabIndex = 5
        Me.GroupBox31.TabStop = False
        Me.GroupBox31.Text = "Corpo"
        '
        'ckbxCorpEnfatizadoPadrao
        '
        Me.ckbxCorpEnfatizadoPadrao.AutoSize = True
        Me.ckbxCorpEnfatizadoPadrao.Location = New System.Drawing.Point(140, 52)
        Me.ckbxCorpEnfatizadoPadrao.Margin = New System.Windows.Forms.Padding(4)
        Me.ckbxCorpEnfatizadoPadrao.Name = "ckbxCorpEnfatizadoPadrao"
        Me.ckbxCorpEnfatizadoPadrao.Size = New System.Drawing.Size(97, 21)
        Me.ckbxCorpEnfatizadoPadrao.TabIndex = 7
        Me.ckbxCorpEnfatizadoPadrao.Text = "Enfatizado"
        Me.ckbxCorpEnfatizadoPadrao.UseVisualStyleBackColor = True
        '
        'ckbxCorpExpandidoPadao
        '
        Me.ckbxCorpExpandidoPadao.AutoSize = True
        Me.ckbxCorpExpandidoPadao.Location = New System.Drawing.Point(140, 23)
        Me.ckbxCorpExpandidoPadao.Margin = New System.Windows.Forms.Padding(4)
        Me.ckbxCorpExpandidoPadao.Name = "ckbxCorpExpandidoPadao"
        Me.ckbxCorpExpandidoPadao.Size = New System.Drawing.Size(96, 21)
        Me.ckbxCorpExpandidoPadao.TabIndex = 6
        Me.ckbxCorpExpandidoPadao.Text = "Expandido"
        Me.ckbxCorpExpandidoPadao.UseVisualStyleBackColor = True
        '
        'ckbxCorpSublinhadoPadao
        '
        Me.ckbxCorpSublinhadoPadao.AutoSize = True
        Me.ckbxCorpSublinhadoPadao.Location = New System.Drawing.Point(27, 53)
        Me.ckbxCorpSublinhadoPadao.Margin = New System.Windows.Forms.Padding(4)
        Me.ckbxCorpSublinhadoPadao.Name = "ckbxCorpSublinhadoPadao"
        Me.ckbxCorpSublinhadoPadao.Size = New System.Drawing.Size(101, 21)
        Me.ckbxCorpSublinhadoPadao.TabIndex = 5
        Me.ckbxCorpSublinhadoPadao.Text = "Sublinhado"
        Me.ckbxCorpSublinhadoPadao.UseVisualStyleBackColor = True
        '
        'ckbxCorpItalicoPadrao
        '
        Me.ckbxCorpItalicoPadrao.AutoSize = True
        Me.ckbxCorpItalicoPadrao.Location = New System.Drawing.Point(27, 23)
        Me.ckbxCorpItalicoPadrao.Margin = New System.Windows.Forms.Padding(4)
        Me.ckbxCorpItalicoPadrao.Name = "ckbxCorpItalicoPadrao"
        Me.ckbxCorpItalicoPadrao.Size = New System.Drawing.Size(66, 21)
        Me.ckbxCorpItalicoPadrao.TabIndex = 4
        Me.ckbxCorpItalicoPadrao.Text = "Itálico"
        Me.ckbxCorpItalicoPadrao.UseVisualStyleBackColor = True
        '
        'txtRodapePadrao
        '
        Me.txtRodapePadrao.Location = New System.Drawing.Point(8, 202)
        Me.txtRodapePadrao.Margin = New System.Windows.Forms.Padding(4)
        Me.txtRodapePadrao.Multiline = True
        Me.txtRodapePadrao.Name = "txtRodapePadrao"
        Me.txtRodapePadrao.Size = New System.Drawing.Size(240, 73)
        Me.txtRodapePadrao.TabIndex = 4
        Me.txtRodapePadrao.Text = "Data hora limite para retirada"
        '
        'txtCorpoPadrao
        '
        Me.txtCorpoPadrao.Location = New System.Drawing.Point(8, 143)
        Me.txtCorpoPadrao.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCorpoPadrao.Multiline = True
        Me.txtCorpoPadrao.Name = "txtCorpoPadrao"
        Me.txtCorpoPadrao.Size = New System.Drawing.Size(240, 51)
        Me.txtCorpoPadrao.TabIndex = 3
        Me.txtCorpoPadrao.Text = "Qtd: 1 espeto frango"
        '
        'GroupBox32
        '
        Me.GroupBox32.Controls.Add(Me.radCabElitePadrao)
        Me.GroupBox32.Controls.Add(Me.radCabNormalPadao)
        Me.GroupBox32.Controls.Add(Me.radCabComprimidoPadao)
        Me.GroupBox32.Location = New System.Drawing.Point(544, 31)
        Me.GroupBox32.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox32.Name = "GroupBox32"
        Me.GroupBox32.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox32.Size = New System.Drawing.Size(312, 59)
        Me.GroupBox32.TabIndex = 2
        Me.GroupBox32.TabStop = False
        Me.GroupBox32.Text = "Tipo de letra"
        '
        'radCabElitePadrao
        '
        Me.radCabElitePadrao.AutoSize = True
        Me.radCabElitePadrao.Location = New System.Drawing.Point(229, 23)
        Me.radCabElitePadrao.Margin = New System.Windows.Forms.Padding(4)
        Me.radCabElitePadrao.Name = "radCabElitePadrao"
        Me.radCabElitePadrao.Size = New System.Drawing.Size(56, 21)
        Me.radCabElitePadrao.TabIndex = 2
        Me.radCabElitePadrao.TabStop = True
        Me.radCabElitePadrao.Text = "Elite"
        Me.radCabElitePadrao.UseVisualStyleBackColor = True
        '
        'radCabNormalPadao
        '
        Me.radCabNormalPadao.AutoSize = True
        Me.radCabNormalPadao.Location = New System.Drawing.Point(140, 23)
        Me.radCabNormalPadao.Margin = New System.Windows.Forms.Padding(4)
        Me.radCabNormalPadao.Name = "radCabNormalPadao"
        Me.radCabNormalPadao.Size = New System.Drawing.Size(74, 21)
        Me.radCabNormalPadao.TabIndex = 1
        Me.radCabNormalPadao.TabStop = True
        Me.radCabNormalPadao.Text = "Normal"
        Me.radCabNormalPadao.UseVisualStyleBackColor = True
        '
        'radCabComprimidoPadao
        '
        Me.radCabComprimidoPadao.AutoSize = True
        Me.radCabComprimidoPadao.Location = New System.Drawing.Point(28, 22)
        Me.radCabComprimidoPadao.Margin = New System.Windows.Forms.Padding(4)
        Me.radCabComprimidoPadao.Name = "radCabComprimidoPadao"
        Me.radCabComprimidoPadao.Size = New System.Drawing.Size(103, 21)
        Me.radCabComprimidoPadao.TabIndex = 0
        Me.radCabComprimidoPadao.TabStop = True
        Me.radCabComprimidoPadao.Text = "Comprimido"
        Me.radCabComprimidoPadao.UseVisualStyleBackColor = True
        '
        'GroupBox33
        '
        Me.GroupBox33.Controls.Add(Me.ckbxCabEnfatizadoPadrao)
        Me.GroupBox33.Controls.Add(Me.ckbxCabExpandidoPadao)
        Me.GroupBox33.Controls.Add(Me.ckbxCabSublinhadoPadaro)
        Me.GroupBox33.Controls.Add(Me.ckbxCabItalicoPadrao)
        Me.GroupBox33.Location = New System.Drawing.Point(283, 31)
        Me.GroupBox33.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox33.Name = "GroupBox33"
        Me.GroupBox33.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox33.Size = New System.Drawing.Size(253, 80)
        Me.GroupBox33.TabIndex = 1
        Me.GroupBox33.TabStop = False
        Me.GroupBox33.Text = "Cabeçalho"
        '
        'ckbxCabEnfatizadoPadrao
        '
        Me.ckbxCabEnfatizadoPadrao.AutoSize = True
        Me.ckbxCabEnfatizadoPadrao.Location = New System.Drawing.Point(140, 52)
        Me.ckbxCabEnfatizadoPadrao.Margin = New System.Windows.Forms.Padding(4)
        Me.ckbxCabEnfatizadoPadrao.Name = "ckbxCabEnfatizadoPadrao"
        Me.ckbxCabEnfatizadoPadrao.Size = New System.Drawing.Size(97, 21)
        Me.ckbxCabEnfatizadoPadrao.TabIndex = 7
        Me.ckbxCabEnfatizadoPadrao.Text = "Enfatizado"
        Me.ckbxCabEnfatizadoPadrao.UseVisualStyleBackColor = True
        '
        'ckbxCabExpandidoPadao
        '
        Me.ckbxCabExpandidoPadao.AutoSize = True
        Me.ckbxCabExpandidoPadao.Location = New System.Drawing.Point(140, 23)
        Me.ckbxCabExpandidoPadao.Margin = New System.Windows.Forms.Padding(4)
        Me.ckbxCabExpandidoPadao.Name = "ckbxCabExpandidoPadao"
        Me.ckbxCabExpandidoPadao.Size = New System.Drawing.Size(96, 21)
        Me.ckbxCabExpandidoPadao.TabIndex = 6
        Me.ckbxCabExpandidoPadao.Text = "Expandido"
        Me.ckbxCabExpandidoPadao.UseVisualStyleBackColor = True
        '
        'ckbxCabSublinhadoPadaro
        '
        Me.ckbxCabSublinhadoPadaro.AutoSize = True
        Me.ckbxCabSublinhadoPadaro.Location = New System.Drawing.Point(27, 53)
        Me.ckbxCabSublinhadoPadaro.Margin = New System.Windows.Forms.Padding(4)
        Me.ckbxCabSublinhadoPadaro.Name = "ckbxCabSublinhadoPadaro"
        Me.ckbxCabSublinhadoPadaro.Size = New System.Drawing.Size(101, 21)
        Me.ckbxCabSublinhadoPadaro.TabIndex = 5
        Me.ckbxCabSublinhadoPadaro.Text = "Sublinhado"
        Me.ckbxCabSublinhadoPadaro.UseVisualStyleBackColor = True
        '
        'ckbxCabItalicoPadrao
        '
        Me.ckbxCabItalicoPadrao.AutoSize = True
        Me.ckbxCabItalicoPadrao.Location = New System.Drawing.Point(27, 23)
        Me.ckbxCabItalicoPadrao.Margin = New System.Windows.Forms.Padding(4)
        Me.ckbxCabItalicoPadrao.Name = "ckbxCabItalicoPadrao"
        Me.ckbxCabItalicoPadrao.Size = New System.Drawing.Size(66, 21)
        Me.ckbxCabItalicoPadrao.TabIndex = 4
        Me.ckbxCabItalicoPadrao.Text = "Itálico"
        Me.ckbxCabItalicoPadrao.UseVisualStyleBackColor = True
        '
        'txtCabecalhoPadrao
        '
        Me.txtCabecalhoPadrao.Location = New System.Drawing.Point(8, 31)
        Me.txtCabecalhoPadrao.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCabecalhoPadrao.Multiline = True
        Me.txtCabecalhoPadrao.Name = "txtCabecalhoPadrao"
        Me.txtCabecalhoPadrao.Size = New System.Drawing.Size(240, 102)
        Me.txtCabecalhoPadrao.TabIndex = 0
        Me.txtCabecalhoPadrao.Text = "cabeçalho empresa" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "segunda linha"
        '
        'TabPage6
        '
        Me.TabPage6.Location = New System.Drawing.Point(4, 25)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(985, 382)
        Me.TabPage6.TabIndex = 6
        Me.TabPage6.Text = "Impressao QRCode"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.txtIpImpressora)
        Me.GroupBox19.Controls.Add(Me.btnOk)
        Me.GroupBox19.Controls.Add(Me.cbPorta)
        Me.GroupBox19.Controls.Add(Me.cbModeloImp)
        Me.GroupBox19.Location = New System.Drawing.Point(25, 64)
        Me.GroupBox19.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox19.Size = New System.Drawing.Size(993, 64)
        Me.GroupBox19.TabIndex = 5
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = "Configurar caminho impressora."
        '
        'txtIpImpressora
        '
        Me.txtIpImpressora.Location = New System.Drawing.Point(424, 18)
        Me.txtIpImpressora.Margin = New System.Windows.Forms.Padding(4)
        Me.txtIpImpressora.Name = "txtIpImpressora"
        Me.txtIpImpressora.Size = New System.Drawing.Size(132, 22)
        Me.txtIpImpressora.TabIndex = 14
        Me.txtIpImpressora.Text = "IP da impressora"
        Me.txtIpImpressora.Visible = False
        '
        'btnOk
        '
        Me.btnOk.Enabled = False
        Me.btnOk.Location = New System.Drawing.Point(576, 18)
        Me.btnOk.Margin = New System.Windows.Forms.Padding(4)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(100, 28)
        Me.btnOk.TabIndex = 12
        Me.btnOk.Text = "OK"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'cbPorta
        '
        Me.cbPorta.Enabled = False
        Me.cbPorta.FormattingEnabled = True
        Me.cbPorta.Location = New System.Drawing.Point(216, 18)
        Me.cbPorta.Margin = New System.Windows.Forms.Padding(4)
        Me.cbPorta.Name = "cbPorta"
        Me.cbPorta.Size = New System.Drawing.Size(175, 24)
        Me.cbPorta.TabIndex = 11
        Me.cbPorta.Text = "Porta"
        '
        'cbModeloImp
        '
        Me.cbModeloImp.FormattingEnabled = True
        Me.cbModeloImp.Location = New System.Drawing.Point(17, 18)
        Me.cbModeloImp.Margin = New System.Windows.Forms.Padding(4)
        Me.cbModeloImp.Name = "cbModeloImp"
        Me.cbModeloImp.Size = New System.Drawing.Size(175, 24)
        Me.cbModeloImp.TabIndex = 10
        Me.cbModeloImp.Text = "Modelo da Impressora"
        '
        'label1
        '
        Me.label1.AutoSize = True
        Me.label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label1.Location = New System.Drawing.Point(287, 20)
        Me.label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(458, 42)
        Me.label1.TabIndex = 3
        Me.label1.Text = "Bematech - DLL MP2032"
        '
        'Centralizar
        '
        Me.Centralizar.Controls.Add(Me.GroupBox19)
        Me.Centralizar.Controls.Add(Me.label1)
        Me.Centralizar.Controls.Add(Me.btnCancelar)
        Me.Centralizar.Controls.Add(Me.tbControl)
        Me.Centralizar.Location = New System.Drawing.Point(12, 12)
        Me.Centralizar.Name = "Centralizar"
        Me.Centralizar.Size = New System.Drawing.Size(1041, 632)
        Me.Centralizar.TabIndex = 15
        Me.Centralizar.TabStop = False
        Me.Centralizar.Visible = False
        '
        'tbControl
        '
        Me.tbControl.Controls.Add(Me.tabPage1)
        Me.tbControl.Controls.Add(Me.tabPage2)
        Me.tbControl.Controls.Add(Me.tabPage3)
        Me.tbControl.Controls.Add(Me.btnImpressaoTestes)
        Me.tbControl.Controls.Add(Me.TabPage4)
        Me.tbControl.Controls.Add(Me.TabPage5)
        Me.tbControl.Controls.Add(Me.TabPage6)
        Me.tbControl.Location = New System.Drawing.Point(25, 148)
        Me.tbControl.Margin = New System.Windows.Forms.Padding(4)
        Me.tbControl.Name = "tbControl"
        Me.tbControl.SelectedIndex = 0
        Me.tbControl.Size = New System.Drawing.Size(993, 411)
        Me.tbControl.TabIndex = 4
        '
        'tabPage1
        '
        Me.tabPage1.Controls.Add(Me.groupBox5)
        Me.tabPage1.Controls.Add(Me.groupBox2)
        Me.tabPage1.Controls.Add(Me.groupBox1)
        Me.tabPage1.Location = New System.Drawing.Point(4, 25)
        Me.tabPage1.Margin = New System.Windows.Forms.Padding(4)
        Me.tabPage1.Name = "tabPage1"
        Me.tabPage1.Padding = New System.Windows.Forms.Padding(4)
        Me.tabPage1.Size = New System.Drawing.Size(985, 382)
        Me.tabPage1.TabIndex = 0
        Me.tabPage1.Text = "Impressão"
        Me.tabPage1.UseVisualStyleBackColor = True
        '
        'groupBox5
        '
        Me.groupBox5.Controls.Add(Me.btnCortarPapel)
        Me.groupBox5.Controls.Add(Me.radioButtonCorteTotal)
        Me.groupBox5.Controls.Add(Me.radioButtonCorteParcial)
        Me.groupBox5.Location = New System.Drawing.Point(644, 155)
        Me.groupBox5.Margin = New System.Windows.Forms.Padding(4)
        Me.groupBox5.Name = "groupBox5"
        Me.groupBox5.Padding = New System.Windows.Forms.Padding(4)
        Me.groupBox5.Size = New System.Drawing.Size(267, 162)
        Me.groupBox5.TabIndex = 3
        Me.groupBox5.TabStop = False
        Me.groupBox5.Text = "Corte do papel"
        '
        'btnCortarPapel
        '
        Me.btnCortarPapel.Location = New System.Drawing.Point(87, 117)
        Me.btnCortarPapel.Margin = New System.Windows.Forms.Padding(4)
        Me.btnCortarPapel.Name = "btnCortarPapel"
        Me.btnCortarPapel.Size = New System.Drawing.Size(100, 28)
        Me.btnCortarPapel.TabIndex = 2
        Me.btnCortarPapel.Text = "Cortar Papel"
        Me.btnCortarPapel.UseVisualStyleBackColor = True
        '
        'radioButtonCorteTotal
        '
        Me.radioButtonCorteTotal.AutoSize = True
        Me.radioButtonCorteTotal.Location = New System.Drawing.Point(37, 76)
        Me.radioButtonCorteTotal.Margin = New System.Windows.Forms.Padding(4)
        Me.radioButtonCorteTotal.Name = "radioButtonCorteTotal"
        Me.radioButtonCorteTotal.Size = New System.Drawing.Size(99, 21)
        Me.radioButtonCorteTotal.TabIndex = 1
        Me.radioButtonCorteTotal.TabStop = True
        Me.radioButtonCorteTotal.Text = "Corte Total"
        Me.radioButtonCorteTotal.UseVisualStyleBackColor = True
        '
        'radioButtonCorteParcial
        '
        Me.radioButtonCorteParcial.AutoSize = True
        Me.radioButtonCorteParcial.Location = New System.Drawing.Point(37, 32)
        Me.radioButtonCorteParcial.Margin = New System.Windows.Forms.Padding(4)
        Me.radioButtonCorteParcial.Name = "radioButtonCorteParcial"
        Me.radioButtonCorteParcial.Size = New System.Drawing.Size(72, 21)
        Me.radioButtonCorteParcial.TabIndex = 0
        Me.radioButtonCorteParcial.TabStop = True
        Me.radioButtonCorteParcial.Text = "Parcial"
        Me.radioButtonCorteParcial.UseVisualStyleBackColor = True
        '
        'groupBox2
        '
        Me.groupBox2.Controls.Add(Me.btnImprimirFormatado)
        Me.groupBox2.Controls.Add(Me.groupBox4)
        Me.groupBox2.Controls.Add(Me.groupBox3)
        Me.groupBox2.Controls.Add(Me.txtTextoFormatado)
        Me.groupBox2.Location = New System.Drawing.Point(8, 124)
        Me.groupBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.groupBox2.Name = "groupBox2"
        Me.groupBox2.Padding = New System.Windows.Forms.Padding(4)
        Me.groupBox2.Size = New System.Drawing.Size(591, 220)
        Me.groupBox2.TabIndex = 2
        Me.groupBox2.TabStop = False
        Me.groupBox2.Text = "Impressão de texto formatado (Formata TX)"
        '
        'btnImprimirFormatado
        '
        Me.btnImprimirFormatado.Location = New System.Drawing.Point(8, 182)
        Me.btnImprimirFormatado.Margin = New System.Windows.Forms.Padding(4)
        Me.btnImprimirFormatado.Name = "btnImprimirFormatado"
        Me.btnImprimirFormatado.Size = New System.Drawing.Size(100, 28)
        Me.btnImprimirFormatado.TabIndex = 3
        Me.btnImprimirFormatado.Text = "Imprimir"
        Me.btnImprimirFormatado.UseVisualStyleBackColor = True
        '
        'groupBox4
        '
        Me.groupBox4.Controls.Add(Me.radioButtonElite)
        Me.groupBox4.Controls.Add(Me.radioButtonNormal)
        Me.groupBox4.Controls.Add(Me.radioButtonComprimido)
        Me.groupBox4.Location = New System.Drawing.Point(412, 23)
        Me.groupBox4.Margin = New System.Windows.Forms.Padding(4)
        Me.groupBox4.Name = "groupBox4"
        Me.groupBox4.Padding = New System.Windows.Forms.Padding(4)
        Me.groupBox4.Size = New System.Drawing.Size(164, 139)
        Me.groupBox4.TabIndex = 2
        Me.groupBox4.TabStop = False
        Me.groupBox4.Text = "Tipo de letra"
        '
        'radioButtonElite
        '
        Me.radioButtonElite.AutoSize = True
        Me.radioButtonElite.Location = New System.Drawing.Point(29, 97)
        Me.radioButtonElite.Margin = New System.Windows.Forms.Padding(4)
        Me.radioButtonElite.Name = "radioButtonElite"
        Me.radioButtonElite.Size = New System.Drawing.Size(56, 21)
        Me.radioButtonElite.TabIndex = 2
        Me.radioButtonElite.TabStop = True
        Me.radioButtonElite.Text = "Elite"
        Me.radioButtonElite.UseVisualStyleBackColor = True
        '
        'radioButtonNormal
        '
        Me.radioButtonNormal.AutoSize = True
        Me.radioButtonNormal.Location = New System.Drawing.Point(28, 59)
        Me.radioButtonNormal.Margin = New System.Windows.Forms.Padding(4)
        Me.radioButtonNormal.Name = "radioButtonNormal"
        Me.radioButtonNormal.Size = New System.Drawing.Size(74, 21)
        Me.radioButtonNormal.TabIndex = 1
        Me.radioButtonNormal.TabStop = True
        Me.radioButtonNormal.Text = "Normal"
        Me.radioButtonNormal.UseVisualStyleBackColor = True
        '
        'radioButtonComprimido
        '
        Me.radioButtonComprimido.AutoSize = True
        Me.radioButtonComprimido.Location = New System.Drawing.Point(28, 22)
        Me.radioButtonComprimido.Margin = New System.Windows.Forms.Padding(4)
        Me.radioButtonComprimido.Name = "radioButtonComprimido"
        Me.radioButtonComprimido.Size = New System.Drawing.Size(103, 21)
        Me.radioButtonComprimido.TabIndex = 0
        Me.radioButtonComprimido.TabStop = True
        Me.radioButtonComprimido.Text = "Comprimido"
        Me.radioButtonComprimido.UseVisualStyleBackColor = True
        '
        'groupBox3
        '
        Me.groupBox3.Controls.Add(Me.checkBoxEnfatizado)
        Me.groupBox3.Controls.Add(Me.checkBoxExpandido)
        Me.groupBox3.Controls.Add(Me.checkBoxSublinhado)
        Me.groupBox3.Controls.Add(Me.checkBoxItalico)
        Me.groupBox3.Location = New System.Drawing.Point(257, 23)
        Me.groupBox3.Margin = New System.Windows.Forms.Padding(4)
        Me.groupBox3.Name = "groupBox3"
        Me.groupBox3.Padding = New System.Windows.Forms.Padding(4)
        Me.groupBox3.Size = New System.Drawing.Size(145, 139)
        Me.groupBox3.TabIndex = 1
        Me.groupBox3.TabStop = False
        Me.groupBox3.Text = "Formataçao"
        '
        'checkBoxEnfatizado
        '
        Me.checkBoxEnfatizado.AutoSize = True
        Me.checkBoxEnfatizado.Location = New System.Drawing.Point(27, 111)
        Me.checkBoxEnfatizado.Margin = New System.Windows.Forms.Padding(4)
        Me.checkBoxEnfatizado.Name = "checkBoxEnfatizado"
        Me.checkBoxEnfatizado.Size = New System.Drawing.Size(97, 21)
        Me.checkBoxEnfatizado.TabIndex = 7
        Me.checkBoxEnfatizado.Text = "Enfatizado"
        Me.checkBoxEnfatizado.UseVisualStyleBackColor = True
        '
        'checkBoxExpandido
        '
        Me.checkBoxExpandido.AutoSize = True
        Me.checkBoxExpandido.Location = New System.Drawing.Point(27, 82)
        Me.checkBoxExpandido.Margin = New System.Windows.Forms.Padding(4)
        Me.checkBoxExpandido.Name = "checkBoxExpandido"
        Me.checkBoxExpandido.Size = New System.Drawing.Size(96, 21)
        Me.checkBoxExpandido.TabIndex = 6
        Me.checkBoxExpandido.Text = "Expandido"
        Me.checkBoxExpandido.UseVisualStyleBackColor = True
        '
        'checkBoxSublinhado
        '
        Me.checkBoxSublinhado.AutoSize = True
        Me.checkBoxSublinhado.Location = New System.Drawing.Point(27, 53)
        Me.checkBoxSublinhado.Margin = New System.Windows.Forms.Padding(4)
        Me.checkBoxSublinhado.Name = "checkBoxSublinhado"
        Me.checkBoxSublinhado.Size = New System.Drawing.Size(101, 21)
        Me.checkBoxSublinhado.TabIndex = 5
        Me.checkBoxSublinhado.Text = "Sublinhado"
        Me.checkBoxSublinhado.UseVisualStyleBackColor = True
        '
        'checkBoxItalico
        '
        Me.checkBoxItalico.AutoSize = True
        Me.checkBoxItalico.Location = New System.Drawing.Point(27, 23)
        Me.checkBoxItalico.Margin = New System.Windows.Forms.Padding(4)
        Me.checkBoxItalico.Name = "checkBoxItalico"
        Me.checkBoxItalico.Size = New System.Drawing.Size(66, 21)
        Me.checkBoxItalico.TabIndex = 4
        Me.checkBoxItalico.Text = "Itálico"
        Me.checkBoxItalico.UseVisualStyleBackColor = True
        '
        'txtTextoFormatado
        '
        Me.txtTextoFormatado.Location = New System.Drawing.Point(8, 31)
        Me.txtTextoFormatado.Margin = New System.Windows.Forms.Padding(4)
        Me.txtTextoFormatado.Multiline = True
        Me.txtTextoFormatado.Name = "txtTextoFormatado"
        Me.txtTextoFormatado.Size = New System.Drawing.Size(240, 131)
        Me.txtTextoFormatado.TabIndex = 0
        Me.txtTextoFormatado.Text = "Texto Formatado Texto Formatado" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Texto Formatado Texto Formatado" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Texto Formatado Texto Formatado" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Texto Formatado Texto Formatado" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Texto Formatado Texto Formatado"
        '
        'groupBox1
        '
        Me.groupBox1.Controls.Add(Me.btnImprimirTextoSimples)
        Me.groupBox1.Controls.Add(Me.btnCaracterAcentuado)
        Me.groupBox1.Controls.Add(Me.btnTextoSimples)
        Me.groupBox1.Controls.Add(Me.txtTextoSimples)
        Me.groupBox1.Location = New System.Drawing.Point(8, 23)
        Me.groupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.groupBox1.Name = "groupBox1"
        Me.groupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.groupBox1.Size = New System.Drawing.Size(959, 73)
        Me.groupBox1.TabIndex = 1
        Me.groupBox1.TabStop = False
        Me.groupBox1.Text = "Impressão de texto simples (Bematech TX)"
        '
        'btnImprimirTextoSimples
        '
        Me.btnImprimirTextoSimples.Location = New System.Drawing.Point(793, 23)
        Me.btnImprimirTextoSimples.Margin = New System.Windows.Forms.Padding(4)
        Me.btnImprimirTextoSimples.Name = "btnImprimirTextoSimples"
        Me.btnImprimirTextoSimples.Size = New System.Drawing.Size(149, 28)
        Me.btnImprimirTextoSimples.TabIndex = 3
        Me.btnImprimirTextoSimples.Text = "Imprimir"
        Me.btnImprimirTextoSimples.UseVisualStyleBackColor = True
        '
        'btnCaracterAcentuado
        '
        Me.btnCaracterAcentuado.Location = New System.Drawing.Point(636, 23)
        Me.btnCaracterAcentuado.Margin = New System.Windows.Forms.Padding(4)
        Me.btnCaracterAcentuado.Name = "btnCaracterAcentuado"
        Me.btnCaracterAcentuado.Size = New System.Drawing.Size(149, 28)
        Me.btnCaracterAcentuado.TabIndex = 2
        Me.btnCaracterAcentuado.Text = "Caracter Acentuado"
        Me.btnCaracterAcentuado.UseVisualStyleBackColor = True
        '
        'btnTextoSimples
        '
        Me.btnTextoSimples.Location = New System.Drawing.Point(480, 23)
        Me.btnTextoSimples.Margin = New System.Windows.Forms.Padding(4)
        Me.btnTextoSimples.Name = "btnTextoSimples"
        Me.btnTextoSimples.Size = New System.Drawing.Size(148, 28)
        Me.btnTextoSimples.TabIndex = 1
        Me.btnTextoSimples.Text = "Texto Simples"
        Me.btnTextoSimples.UseVisualStyleBackColor = True
        '
        'txtTextoSimples
        '
        Me.txtTextoSimples.Location = New System.Drawing.Point(8, 23)
        Me.txtTextoSimples.Margin = New System.Windows.Forms.Padding(4)
        Me.txtTextoSimples.Name = "txtTextoSimples"
        Me.txtTextoSimples.Size = New System.Drawing.Size(463, 22)
        Me.txtTextoSimples.TabIndex = 0
        Me.txtTextoSimples.Text = "Insira o texto ou clique nos botões ao lado"
        '
        'tabPage2
        '
        Me.tabPage2.Controls.Add(Me.btnConfiguraCodBarras)
        Me.tabPage2.Controls.Add(Me.groupBox10)
        Me.tabPage2.Controls.Add(Me.groupBox8)
        Me.tabPage2.Location = New System.Drawing.Point(4, 25)
        Me.tabPage2.Margin = New System.Windows.Forms.Padding(4)
        Me.tabPage2.Name = "tabPage2"
        Me.tabPage2.Padding = New System.Windows.Forms.Padding(4)
        Me.tabPage2.Size = New System.Drawing.Size(985, 382)
        Me.tabPage2.TabIndex = 1
        Me.tabPage2.Text = "Código de barras"
        Me.tabPage2.UseVisualStyleBackColor = True
        '
        'btnConfiguraCodBarras
        '
        Me.btnConfiguraCodBarras.Location = New System.Drawing.Point(100, 338)
        Me.btnConfiguraCodBarras.Margin = New System.Windows.Forms.Padding(4)
        Me.btnConfiguraCodBarras.Name = "btnConfiguraCodBarras"
        Me.btnConfiguraCodBarras.Size = New System.Drawing.Size(100, 28)
        Me.btnConfiguraCodBarras.TabIndex = 4
        Me.btnConfiguraCodBarras.Text = "Configura"
        Me.btnConfiguraCodBarras.UseVisualStyleBackColor = True
        '
        'groupBox10
        '
        Me.groupBox10.Controls.Add(Me.btnImprimirBarras)
        Me.groupBox10.Controls.Add(Me.groupBox11)
        Me.groupBox10.Controls.Add(Me.txtCodigoBarras)
        Me.groupBox10.Controls.Add(Me.label4)
        Me.groupBox10.Location = New System.Drawing.Point(336, 20)
        Me.groupBox10.Margin = New System.Windows.Forms.Padding(4)
        Me.groupBox10.Name = "groupBox10"
        Me.groupBox10.Padding = New System.Windows.Forms.Padding(4)
        Me.groupBox10.Size = New System.Drawing.Size(623, 341)
        Me.groupBox10.TabIndex = 3
        Me.groupBox10.TabStop = False
        Me.groupBox10.Text = "Imprimir código de barras"
        '
        'btnImprimirBarras
        '
        Me.btnImprimirBarras.Location = New System.Drawing.Point(267, 293)
        Me.btnImprimirBarras.Margin = New System.Windows.Forms.Padding(4)
        Me.btnImprimirBarras.Name = "btnImprimirBarras"
        Me.btnImprimirBarras.Size = New System.Drawing.Size(100, 28)
        Me.btnImprimirBarras.TabIndex = 3
        Me.btnImprimirBarras.Text = "Imprimir"
        Me.btnImprimirBarras.UseVisualStyleBackColor = True
        '
        'groupBox11
        '
        Me.groupBox11.Controls.Add(Me.radioButtonUPCA)
        Me.groupBox11.Controls.Add(Me.radioButtonITF)
        Me.groupBox11.Controls.Add(Me.radioButtonCODE93)
        Me.groupBox11.Controls.Add(Me.radioButtonPlessey)
        Me.groupBox11.Controls.Add(Me.radioButtonISBN)
        Me.groupBox11.Controls.Add(Me.radioButtonCODE39)
        Me.groupBox11.Controls.Add(Me.radioButtonPDF417)
        Me.groupBox11.Controls.Add(Me.radioButtonEan8)
        Me.groupBox11.Controls.Add(Me.radioButtonCode128)
        Me.groupBox11.Controls.Add(Me.radioButtonUPCE)
        Me.groupBox11.Controls.Add(Me.radioButtonMSI)
        Me.groupBox11.Controls.Add(Me.radioButtonEan13)
        Me.groupBox11.Controls.Add(Me.radioButtonCodaBar)
        Me.groupBox11.Location = New System.Drawing.Point(13, 82)
        Me.groupBox11.Margin = New System.Windows.Forms.Padding(4)
        Me.groupBox11.Name = "groupBox11"
        Me.groupBox11.Padding = New System.Windows.Forms.Padding(4)
        Me.groupBox11.Size = New System.Drawing.Size(601, 177)
        Me.groupBox11.TabIndex = 2
        Me.groupBox11.TabStop = False
        Me.groupBox11.Text = "Tipo código de barras"
        '
        'radioButtonCODE39
        '
        Me.radioButtonCODE39.AutoSize = True
        Me.radioButtonCODE39.Location = New System.Drawing.Point(319, 38)
        Me.radioButtonCODE39.Margin = New System.Windows.Forms.Padding(4)
        Me.radioButtonCODE39.Name = "radioButtonCODE39"
        Me.radioButtonCODE39.Size = New System.Drawing.Size(88, 21)
        Me.radioButtonCODE39.TabIndex = 7
        Me.radioButtonCODE39.TabStop = True
        Me.radioButtonCODE39.Text = "CODE 39"
        Me.radioButtonCODE39.UseVisualStyleBackColor = True
        '
        'radioButtonPDF417
        '
        Me.radioButtonPDF417.AutoSize = True
        Me.radioButtonPDF417.Location = New System.Drawing.Point(172, 97)
        Me.radioButtonPDF417.Margin = New System.Windows.Forms.Padding(4)
        Me.radioButtonPDF417.Name = "radioButtonPDF417"
        Me.radioButtonPDF417.Size = New System.Drawing.Size(84, 21)
        Me.radioButtonPDF417.TabIndex = 6
        Me.radioButtonPDF417.TabStop = True
        Me.radioButtonPDF417.Text = "PDF 417"
        Me.radioButtonPDF417.UseVisualStyleBackColor = True
        '
        'radioButtonEan8
        '
        Me.radioButtonEan8.AutoSize = True
        Me.radioButtonEan8.Location = New System.Drawing.Point(172, 68)
        Me.radioButtonEan8.Margin = New System.Windows.Forms.Padding(4)
        Me.radioButtonEan8.Name = "radioButtonEan8"
        Me.radioButtonEan8.Size = New System.Drawing.Size(69, 21)
        Me.radioButtonEan8.TabIndex = 5
        Me.radioButtonEan8.TabStop = True
        Me.radioButtonEan8.Text = "EAN 8"
        Me.radioButtonEan8.UseVisualStyleBackColor = True
        '
        'radioButtonCode128
        '
        Me.radioButtonCode128.AutoSize = True
        Me.radioButtonCode128.Location = New System.Drawing.Point(172, 38)
        Me.radioButtonCode128.Margin = New System.Windows.Forms.Padding(4)
        Me.radioButtonCode128.Name = "radioButtonCode128"
        Me.radioButtonCode128.Size = New System.Drawing.Size(96, 21)
        Me.radioButtonCode128.TabIndex = 4
        Me.radioButtonCode128.TabStop = True
        Me.radioButtonCode128.Text = "CODE 128"
        Me.radioButtonCode128.UseVisualStyleBackColor = True
        '
        'radioButtonUPCE
        '
        Me.radioButtonUPCE.AutoSize = True
        Me.radioButtonUPCE.Location = New System.Drawing.Point(31, 127)
        Me.radioButtonUPCE.Margin = New System.Windows.Forms.Padding(4)
        Me.radioButtonUPCE.Name = "radioButtonUPCE"
        Me.radioButtonUPCE.Size = New System.Drawing.Size(66, 21)
        Me.radioButtonUPCE.TabIndex = 3
        Me.radioButtonUPCE.TabStop = True
        Me.radioButtonUPCE.Text = "UPCE"
        Me.radioButtonUPCE.UseVisualStyleBackColor = True
        '
        'radioButtonMSI
        '
        Me.radioButtonMSI.AutoSize = True
        Me.radioButtonMSI.Location = New System.Drawing.Point(31, 97)
        Me.radioButtonMSI.Margin = New System.Windows.Forms.Padding(4)
        Me.radioButtonMSI.Name = "radioButtonMSI"
        Me.radioButtonMSI.Size = New System.Drawing.Size(52, 21)
        Me.radioButtonMSI.TabIndex = 2
        Me.radioButtonMSI.TabStop = True
        Me.radioButtonMSI.Text = "MSI"
        Me.radioButtonMSI.UseVisualStyleBackColor = True
        '
        'radioButtonEan13
        '
        Me.radioButtonEan13.AutoSize = True
        Me.radioButtonEan13.Location = New System.Drawing.Point(31, 68)
        Me.radioButtonEan13.Margin = New System.Windows.Forms.Padding(4)
        Me.radioButtonEan13.Name = "radioButtonEan13"
        Me.radioButtonEan13.Size = New System.Drawing.Size(77, 21)
        Me.radioButtonEan13.TabIndex = 1
        Me.radioButtonEan13.TabStop = True
        Me.radioButtonEan13.Text = "EAN 13"
        Me.radioButtonEan13.UseVisualStyleBackColor = True
        '
        'radioButtonCodaBar
        '
        Me.radioButtonCodaBar.AutoSize = True
        Me.radioButtonCodaBar.Checked = True
        Me.radioButtonCodaBar.Location = New System.Drawing.Point(31, 38)
        Me.radioButtonCodaBar.Margin = New System.Windows.Forms.Padding(4)
        Me.radioButtonCodaBar.Name = "radioButtonCodaBar"
        Me.radioButtonCodaBar.Size = New System.Drawing.Size(96, 21)
        Me.radioButtonCodaBar.TabIndex = 0
        Me.radioButtonCodaBar.TabStop = True
        Me.radioButtonCodaBar.Text = "CODABAR"
        Me.radioButtonCodaBar.UseVisualStyleBackColor = True
        '
        'label4
        '
        Me.label4.AutoSize = True
        Me.label4.Location = New System.Drawing.Point(9, 25)
        Me.label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.label4.Name = "label4"
        Me.label4.Size = New System.Drawing.Size(158, 17)
        Me.label4.TabIndex = 0
        Me.label4.Text = "Inserir código de barras"
        '
        'groupBox8
        '
        Me.groupBox8.Controls.Add(Me.txtMargem)
        Me.groupBox8.Controls.Add(Me.label3)
        Me.groupBox8.Controls.Add(Me.label2)
        Me.groupBox8.Controls.Add(Me.txtAltura)
        Me.groupBox8.Controls.Add(Me.groupBox9)
        Me.groupBox8.Controls.Add(Me.groupBox6)
        Me.groupBox8.Controls.Add(Me.groupBox7)
        Me.groupBox8.Location = New System.Drawing.Point(8, 7)
        Me.groupBox8.Margin = New System.Windows.Forms.Padding(4)
        Me.groupBox8.Name = "groupBox8"
        Me.groupBox8.Padding = New System.Windows.Forms.Padding(4)
        Me.groupBox8.Size = New System.Drawing.Size(319, 324)
        Me.groupBox8.TabIndex = 2
        Me.groupBox8.TabStop = False
        Me.groupBox8.Text = "Configurar código de barras"
        '
        'txtMargem
        '
        Me.txtMargem.Location = New System.Drawing.Point(265, 289)
        Me.txtMargem.Margin = New System.Windows.Forms.Padding(4)
        Me.txtMargem.Name = "txtMargem"
        Me.txtMargem.Size = New System.Drawing.Size(39, 22)
        Me.txtMargem.TabIndex = 6
        Me.txtMargem.Text = "1"
        '
        'label3
        '
        Me.label3.AutoSize = True
        Me.label3.Location = New System.Drawing.Point(197, 299)
        Me.label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.label3.Name = "label3"
        Me.label3.Size = New System.Drawing.Size(59, 17)
        Me.label3.TabIndex = 5
        Me.label3.Text = "Margem"
        '
        'label2
        '
        Me.label2.AutoSize = True
        Me.label2.Location = New System.Drawing.Point(13, 299)
        Me.label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(45, 17)
        Me.label2.TabIndex = 4
        Me.label2.Text = "Altura"
        '
        'txtAltura
        '
        Me.txtAltura.Location = New System.Drawing.Point(67, 290)
        Me.txtAltura.Margin = New System.Windows.Forms.Padding(4)
        Me.txtAltura.Name = "txtAltura"
        Me.txtAltura.Size = New System.Drawing.Size(52, 22)
        Me.txtAltura.TabIndex = 3
        Me.txtAltura.Text = "162"
        '
        'groupBox9
        '
        Me.groupBox9.Controls.Add(Me.radioButtonFonteCondensado)
        Me.groupBox9.Controls.Add(Me.radioButtonFonteNormal)
        Me.groupBox9.Location = New System.Drawing.Point(8, 214)
        Me.groupBox9.Margin = New System.Windows.Forms.Padding(4)
        Me.groupBox9.Name = "groupBox9"
        Me.groupBox9.Padding = New System.Windows.Forms.Padding(4)
        Me.groupBox9.Size = New System.Drawing.Size(297, 69)
        Me.groupBox9.TabIndex = 2
        Me.groupBox9.TabStop = False
        Me.groupBox9.Text = "Tipo de fonte"
        '
        'radioButtonFonteCondensado
        '
        Me.radioButtonFonteCondensado.AutoSize = True
        Me.radioButtonFonteCondensado.Location = New System.Drawing.Point(145, 25)
        Me.radioButtonFonteCondensado.Margin = New System.Windows.Forms.Padding(4)
        Me.radioButtonFonteCondensado.Name = "radioButtonFonteCondensado"
        Me.radioButtonFonteCondensado.Size = New System.Drawing.Size(109, 21)
        Me.radioButtonFonteCondensado.TabIndex = 1
        Me.radioButtonFonteCondensado.TabStop = True
        Me.radioButtonFonteCondensado.Text = "Condensado"
        Me.radioButtonFonteCondensado.UseVisualStyleBackColor = True
        '
        'radioButtonFonteNormal
        '
        Me.radioButtonFonteNormal.AutoSize = True
        Me.radioButtonFonteNormal.Checked = True
        Me.radioButtonFonteNormal.Location = New System.Drawing.Point(9, 25)
        Me.radioButtonFonteNormal.Margin = New System.Windows.Forms.Padding(4)
        Me.radioButtonFonteNormal.Name = "radioButtonFonteNormal"
        Me.radioButtonFonteNormal.Size = New System.Drawing.Size(74, 21)
        Me.radioButtonFonteNormal.TabIndex = 0
        Me.radioButtonFonteNormal.TabStop = True
        Me.radioButtonFonteNormal.Text = "Normal"
        Me.radioButtonFonteNormal.UseVisualStyleBackColor = True
        '
        'groupBox6
        '
        Me.groupBox6.Controls.Add(Me.radioButtonBarrasGrossas)
        Me.groupBox6.Controls.Add(Me.radioButtonBarrasMedias)
        Me.groupBox6.Controls.Add(Me.radioButtonBarrasFinas)
        Me.groupBox6.Location = New System.Drawing.Point(8, 23)
        Me.groupBox6.Margin = New System.Windows.Forms.Padding(4)
        Me.groupBox6.Name = "groupBox6"
        Me.groupBox6.Padding = New System.Windows.Forms.Padding(4)
        Me.groupBox6.Size = New System.Drawing.Size(297, 85)
        Me.groupBox6.TabIndex = 0
        Me.groupBox6.TabStop = False
        Me.groupBox6.Text = "Largura das Barras"
        '
        'radioButtonBarrasGrossas
        '
        Me.radioButtonBarrasGrossas.AutoSize = True
        Me.radioButtonBarrasGrossas.Location = New System.Drawing.Point(139, 25)
        Me.radioButtonBarrasGrossas.Margin = New System.Windows.Forms.Padding(4)
        Me.radioButtonBarrasGrossas.Name = "radioButtonBarrasGrossas"
        Me.radioButtonBarrasGrossas.Size = New System.Drawing.Size(82, 21)
        Me.radioButtonBarrasGrossas.TabIndex = 2
        Me.radioButtonBarrasGrossas.TabStop = True
        Me.radioButtonBarrasGrossas.Text = "Grossas"
        Me.radioButtonBarrasGrossas.UseVisualStyleBackColor = True
        '
        'radioButtonBarrasMedias
        '
        Me.radioButtonBarrasMedias.AutoSize = True
        Me.radioButtonBarrasMedias.Checked = True
        Me.radioButtonBarrasMedias.Location = New System.Drawing.Point(9, 54)
        Me.radioButtonBarrasMedias.Margin = New System.Windows.Forms.Padding(4)
        Me.radioButtonBarrasMedias.Name = "radioButtonBarrasMedias"
        Me.radioButtonBarrasMedias.Size = New System.Drawing.Size(74, 21)
        Me.radioButtonBarrasMedias.TabIndex = 1
        Me.radioButtonBarrasMedias.TabStop = True
        Me.radioButtonBarrasMedias.Text = "Médias"
        Me.radioButtonBarrasMedias.UseVisualStyleBackColor = True
        '
        'radioButtonBarrasFinas
        '
        Me.radioButtonBarrasFinas.AutoSize = True
        Me.radioButtonBarrasFinas.Location = New System.Drawing.Point(9, 25)
        Me.radioButtonBarrasFinas.Margin = New System.Windows.Forms.Padding(4)
        Me.radioButtonBarrasFinas.Name = "radioButtonBarrasFinas"
        Me.radioButtonBarrasFinas.Size = New System.Drawing.Size(63, 21)
        Me.radioButtonBarrasFinas.TabIndex = 0
        Me.radioButtonBarrasFinas.TabStop = True
        Me.radioButtonBarrasFinas.Text = "Finas"
        Me.radioButtonBarrasFinas.UseVisualStyleBackColor = True
        '
        'groupBox7
        '
        Me.groupBox7.Controls.Add(Me.radioButtonAcimaAbaixo)
        Me.groupBox7.Controls.Add(Me.radioButtonAbaixoCod)
        Me.groupBox7.Controls.Add(Me.radioButtonAcimaCod)
        Me.groupBox7.Controls.Add(Me.radioButtonNaoImprimir)
        Me.groupBox7.Location = New System.Drawing.Point(8, 116)
        Me.groupBox7.Margin = New System.Windows.Forms.Padding(4)
        Me.groupBox7.Name = "groupBox7"
        Me.groupBox7.Padding = New System.Windows.Forms.Padding(4)
        Me.groupBox7.Size = New System.Drawing.Size(297, 90)
        Me.groupBox7.TabIndex = 1
        Me.groupBox7.TabStop = False
        Me.groupBox7.Text = "Posição dos caracteres impressos"
        '
        'radioButtonAcimaAbaixo
        '
        Me.radioButtonAcimaAbaixo.AutoSize = True
        Me.radioButtonAcimaAbaixo.Location = New System.Drawing.Point(145, 53)
        Me.radioButtonAcimaAbaixo.Margin = New System.Windows.Forms.Padding(4)
        Me.radioButtonAcimaAbaixo.Name = "radioButtonAcimaAbaixo"
        Me.radioButtonAcimaAbaixo.Size = New System.Drawing.Size(124, 21)
        Me.radioButtonAcimaAbaixo.TabIndex = 3
        Me.radioButtonAcimaAbaixo.TabStop = True
        Me.radioButtonAcimaAbaixo.Text = "Acima e abaixo"
        Me.radioButtonAcimaAbaixo.UseVisualStyleBackColor = True
        '
        'radioButtonAbaixoCod
        '
        Me.radioButtonAbaixoCod.AutoSize = True
        Me.radioButtonAbaixoCod.Checked = True
        Me.radioButtonAbaixoCod.Location = New System.Drawing.Point(145, 25)
        Me.radioButtonAbaixoCod.Margin = New System.Windows.Forms.Padding(4)
        Me.radioButtonAbaixoCod.Name = "radioButtonAbaixoCod"
        Me.radioButtonAbaixoCod.Size = New System.Drawing.Size(129, 21)
        Me.radioButtonAbaixoCod.TabIndex = 2
        Me.radioButtonAbaixoCod.TabStop = True
        Me.radioButtonAbaixoCod.Text = "Abaixo do COD."
        Me.radioButtonAbaixoCod.UseVisualStyleBackColor = True
        '
        'radioButtonAcimaCod
        '
        Me.radioButtonAcimaCod.AutoSize = True
        Me.radioButtonAcimaCod.Location = New System.Drawing.Point(9, 54)
        Me.radioButtonAcimaCod.Margin = New System.Windows.Forms.Padding(4)
        Me.radioButtonAcimaCod.Name = "radioButtonAcimaCod"
        Me.radioButtonAcimaCod.Size = New System.Drawing.Size(125, 21)
        Me.radioButtonAcimaCod.TabIndex = 1
        Me.radioButtonAcimaCod.TabStop = True
        Me.radioButtonAcimaCod.Text = "Acima do COD."
        Me.radioButtonAcimaCod.UseVisualStyleBackColor = True
        '
        'radioButtonNaoImprimir
        '
        Me.radioButtonNaoImprimir.AutoSize = True
        Me.radioButtonNaoImprimir.Location = New System.Drawing.Point(9, 25)
        Me.radioButtonNaoImprimir.Margin = New System.Windows.Forms.Padding(4)
        Me.radioButtonNaoImprimir.Name = "radioButtonNaoImprimir"
        Me.radioButtonNaoImprimir.Size = New System.Drawing.Size(108, 21)
        Me.radioButtonNaoImprimir.TabIndex = 0
        Me.radioButtonNaoImprimir.TabStop = True
        Me.radioButtonNaoImprimir.Text = "Não Imprimir"
        Me.radioButtonNaoImprimir.UseVisualStyleBackColor = True
        '
        'tabPage3
        '
        Me.tabPage3.Controls.Add(Me.groupBox14)
        Me.tabPage3.Controls.Add(Me.groupBox12)
        Me.tabPage3.Location = New System.Drawing.Point(4, 25)
        Me.tabPage3.Margin = New System.Windows.Forms.Padding(4)
        Me.tabPage3.Name = "tabPage3"
        Me.tabPage3.Padding = New System.Windows.Forms.Padding(4)
        Me.tabPage3.Size = New System.Drawing.Size(985, 382)
        Me.tabPage3.TabIndex = 2
        Me.tabPage3.Text = "Impressão Bitmap"
        Me.tabPage3.UseVisualStyleBackColor = True
        '
        'groupBox14
        '
        Me.groupBox14.Controls.Add(Me.btnImpImgEspecial)
        Me.groupBox14.Controls.Add(Me.groupBox16)
        Me.groupBox14.Controls.Add(Me.groupBox15)
        Me.groupBox14.Controls.Add(Me.btnCarregaImgEspecial)
        Me.groupBox14.Controls.Add(Me.txtCaminhoImgEspecial)
        Me.groupBox14.Controls.Add(Me.label6)
        Me.groupBox14.Location = New System.Drawing.Point(521, 31)
        Me.groupBox14.Margin = New System.Windows.Forms.Padding(4)
        Me.groupBox14.Name = "groupBox14"
        Me.groupBox14.Padding = New System.Windows.Forms.Padding(4)
        Me.groupBox14.Size = New System.Drawing.Size(453, 318)
        Me.groupBox14.TabIndex = 1
        Me.groupBox14.TabStop = False
        Me.groupBox14.Text = "Imprime Bitmap especial"
        '
        'btnImpImgEspecial
        '
        Me.btnImpImgEspecial.Location = New System.Drawing.Point(151, 273)
        Me.btnImpImgEspecial.Margin = New System.Windows.Forms.Padding(4)
        Me.btnImpImgEspecial.Name = "btnImpImgEspecial"
        Me.btnImpImgEspecial.Size = New System.Drawing.Size(155, 28)
        Me.btnImpImgEspecial.TabIndex = 5
        Me.btnImpImgEspecial.Text = "Imprimir Imagem"
        Me.btnImpImgEspecial.UseVisualStyleBackColor = True
        '
        'groupBox16
        '
        Me.groupBox16.Controls.Add(Me.txtAnguloImgEsp)
        Me.groupBox16.Location = New System.Drawing.Point(243, 175)
        Me.groupBox16.Margin = New System.Windows.Forms.Padding(4)
        Me.groupBox16.Name = "groupBox16"
        Me.groupBox16.Padding = New System.Windows.Forms.Padding(4)
        Me.groupBox16.Size = New System.Drawing.Size(179, 66)
        Me.groupBox16.TabIndex = 4
        Me.groupBox16.TabStop = False
        Me.groupBox16.Text = "Ângulo"
        '
        'txtAnguloImgEsp
        '
        Me.txtAnguloImgEsp.Location = New System.Drawing.Point(21, 27)
        Me.txtAnguloImgEsp.Margin = New System.Windows.Forms.Padding(4)
        Me.txtAnguloImgEsp.Name = "txtAnguloImgEsp"
        Me.txtAnguloImgEsp.Size = New System.Drawing.Size(132, 22)
        Me.txtAnguloImgEsp.TabIndex = 0
        Me.txtAnguloImgEsp.Text = "0"
        '
        'groupBox15
        '
        Me.groupBox15.Controls.Add(Me.txtEscalaY)
        Me.groupBox15.Controls.Add(Me.label8)
        Me.groupBox15.Controls.Add(Me.txtEscalaX)
        Me.groupBox15.Controls.Add(Me.label7)
        Me.groupBox15.Location = New System.Drawing.Point(12, 134)
        Me.groupBox15.Margin = New System.Windows.Forms.Padding(4)
        Me.groupBox15.Name = "groupBox15"
        Me.groupBox15.Padding = New System.Windows.Forms.Padding(4)
        Me.groupBox15.Size = New System.Drawing.Size(185, 123)
        Me.groupBox15.TabIndex = 3
        Me.groupBox15.TabStop = False
        Me.groupBox15.Text = "Escala"
        '
        'txtEscalaY
        '
        Me.txtEscalaY.Location = New System.Drawing.Point(61, 81)
        Me.txtEscalaY.Margin = New System.Windows.Forms.Padding(4)
        Me.txtEscalaY.Name = "txtEscalaY"
        Me.txtEscalaY.Size = New System.Drawing.Size(96, 22)
        Me.txtEscalaY.TabIndex = 3
        Me.txtEscalaY.Text = "100"
        '
        'label8
        '
        Me.label8.AutoSize = True
        Me.label8.Location = New System.Drawing.Point(9, 91)
        Me.label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.label8.Name = "label8"
        Me.label8.Size = New System.Drawing.Size(17, 17)
        Me.label8.TabIndex = 2
        Me.label8.Text = "Y"
        '
        'txtEscalaX
        '
        Me.txtEscalaX.Location = New System.Drawing.Point(61, 37)
        Me.txtEscalaX.Margin = New System.Windows.Forms.Padding(4)
        Me.txtEscalaX.Name = "txtEscalaX"
        Me.txtEscalaX.Size = New System.Drawing.Size(96, 22)
        Me.txtEscalaX.TabIndex = 1
        Me.txtEscalaX.Text = "100"
        '
        'label7
        '
        Me.label7.AutoSize = True
        Me.label7.Location = New System.Drawing.Point(9, 41)
        Me.label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.label7.Name = "label7"
        Me.label7.Size = New System.Drawing.Size(17, 17)
        Me.label7.TabIndex = 0
        Me.label7.Text = "X"
        '
        'btnCarregaImgEspecial
        '
        Me.btnCarregaImgEspecial.Location = New System.Drawing.Point(300, 108)
        Me.btnCarregaImgEspecial.Margin = New System.Windows.Forms.Padding(4)
        Me.btnCarregaImgEspecial.Name = "btnCarregaImgEspecial"
        Me.btnCarregaImgEspecial.Size = New System.Drawing.Size(145, 28)
        Me.btnCarregaImgEspecial.TabIndex = 2
        Me.btnCarregaImgEspecial.Text = "Carregar Imagem"
        Me.btnCarregaImgEspecial.UseVisualStyleBackColor = True
        '
        'txtCaminhoImgEspecial
        '
        Me.txtCaminhoImgEspecial.Location = New System.Drawing.Point(12, 76)
        Me.txtCaminhoImgEspecial.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCaminhoImgEspecial.Name = "txtCaminhoImgEspecial"
        Me.txtCaminhoImgEspecial.Size = New System.Drawing.Size(432, 22)
        Me.txtCaminhoImgEspecial.TabIndex = 1
        '
        'label6
        '
        Me.label6.AutoSize = True
        Me.label6.Location = New System.Drawing.Point(8, 43)
        Me.label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.label6.Name = "label6"
        Me.label6.Size = New System.Drawing.Size(136, 17)
        Me.label6.TabIndex = 0
        Me.label6.Text = "Caminho da imagem"
        '
        'groupBox12
        '
        Me.groupBox12.Controls.Add(Me.btnImpImg)
        Me.groupBox12.Controls.Add(Me.groupBox13)
        Me.groupBox12.Controls.Add(Me.btnCarregarImgBmp)
        Me.groupBox12.Controls.Add(Me.txtCaminhoImg)
        Me.groupBox12.Controls.Add(Me.label5)
        Me.groupBox12.Location = New System.Drawing.Point(8, 31)
        Me.groupBox12.Margin = New System.Windows.Forms.Padding(4)
        Me.groupBox12.Name = "groupBox12"
        Me.groupBox12.Padding = New System.Windows.Forms.Padding(4)
        Me.groupBox12.Size = New System.Drawing.Size(461, 318)
        Me.groupBox12.TabIndex = 0
        Me.groupBox12.TabStop = False
        Me.groupBox12.Text = "Imprime Bitmap"
        '
        'btnImpImg
        '
        Me.btnImpImg.Location = New System.Drawing.Point(149, 261)
        Me.btnImpImg.Margin = New System.Windows.Forms.Padding(4)
        Me.btnImpImg.Name = "btnImpImg"
        Me.btnImpImg.Size = New System.Drawing.Size(155, 28)
        Me.btnImpImg.TabIndex = 4
        Me.btnImpImg.Text = "Imprimir Imagem"
        Me.btnImpImg.UseVisualStyleBackColor = True
        '
        'groupBox13
        '
        Me.groupBox13.Controls.Add(Me.radioButtonPaisagem)
        Me.groupBox13.Controls.Add(Me.radioButtonRetrato)
        Me.groupBox13.Location = New System.Drawing.Point(8, 170)
        Me.groupBox13.Margin = New System.Windows.Forms.Padding(4)
        Me.groupBox13.Name = "groupBox13"
        Me.groupBox13.Padding = New System.Windows.Forms.Padding(4)
        Me.groupBox13.Size = New System.Drawing.Size(445, 58)
        Me.groupBox13.TabIndex = 3
        Me.groupBox13.TabStop = False
        Me.groupBox13.Text = "Modo de impressão"
        '
        'radioButtonPaisagem
        '
        Me.radioButtonPaisagem.AutoSize = True
        Me.radioButtonPaisagem.Location = New System.Drawing.Point(321, 25)
        Me.radioButtonPaisagem.Margin = New System.Windows.Forms.Padding(4)
        Me.radioButtonPaisagem.Name = "radioButtonPaisagem"
        Me.radioButtonPaisagem.Size = New System.Drawing.Size(91, 21)
        Me.radioButtonPaisagem.TabIndex = 1
        Me.radioButtonPaisagem.TabStop = True
        Me.radioButtonPaisagem.Text = "Paisagem"
        Me.radioButtonPaisagem.UseVisualStyleBackColor = True
        '
        'radioButtonRetrato
        '
        Me.radioButtonRetrato.AutoSize = True
        Me.radioButtonRetrato.Location = New System.Drawing.Point(21, 25)
        Me.radioButtonRetrato.Margin = New System.Windows.Forms.Padding(4)
        Me.radioButtonRetrato.Name = "radioButtonRetrato"
        Me.radioButtonRetrato.Size = New System.Drawing.Size(76, 21)
        Me.radioButtonRetrato.TabIndex = 0
        Me.radioButtonRetrato.TabStop = True
        Me.radioButtonRetrato.Text = "Retrato"
        Me.radioButtonRetrato.UseVisualStyleBackColor = True
        '
        'btnCarregarImgBmp
        '
        Me.btnCarregarImgBmp.Location = New System.Drawing.Point(308, 108)
        Me.btnCarregarImgBmp.Margin = New System.Windows.Forms.Padding(4)
        Me.btnCarregarImgBmp.Name = "btnCarregarImgBmp"
        Me.btnCarregarImgBmp.Size = New System.Drawing.Size(145, 28)
        Me.btnCarregarImgBmp.TabIndex = 2
        Me.btnCarregarImgBmp.Text = "Carregar imagem"
        Me.btnCarregarImgBmp.UseVisualStyleBackColor = True
        '
        'txtCaminhoImg
        '
        Me.txtCaminhoImg.Location = New System.Drawing.Point(8, 76)
        Me.txtCaminhoImg.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCaminhoImg.Name = "txtCaminhoImg"
        Me.txtCaminhoImg.Size = New System.Drawing.Size(444, 22)
        Me.txtCaminhoImg.TabIndex = 1
        '
        'label5
        '
        Me.label5.AutoSize = True
        Me.label5.Location = New System.Drawing.Point(8, 43)
        Me.label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.label5.Name = "label5"
        Me.label5.Size = New System.Drawing.Size(136, 17)
        Me.label5.TabIndex = 0
        Me.label5.Text = "Caminho da imagem"
        '
        'btnImpressaoTestes
        '
        Me.btnImpressaoTestes.Controls.Add(Me.groupBox18)
        Me.btnImpressaoTestes.Controls.Add(Me.groupBox17)
        Me.btnImpressaoTestes.Location = New System.Drawing.Point(4, 25)
        Me.btnImpressaoTestes.Margin = New System.Windows.Forms.Padding(4)
        Me.btnImpressaoTestes.Name = "btnImpressaoTestes"
        Me.btnImpressaoTestes.Padding = New System.Windows.Forms.Padding(4)
        Me.btnImpressaoTestes.Size = New System.Drawing.Size(985, 382)
        Me.btnImpressaoTestes.TabIndex = 3
        Me.btnImpressaoTestes.Text = "Comando Adicionais"
        Me.btnImpressaoTestes.UseVisualStyleBackColor = True
        '
        'groupBox18
        '
        Me.groupBox18.Controls.Add(Me.btnImprimirArquivo)
        Me.groupBox18.Controls.Add(Me.button3)
        Me.groupBox18.Controls.Add(Me.txtCaminhoArquivo)
        Me.groupBox18.Location = New System.Drawing.Point(424, 7)
        Me.groupBox18.Margin = New System.Windows.Forms.Padding(4)
        Me.groupBox18.Name = "groupBox18"
        Me.groupBox18.Padding = New System.Windows.Forms.Padding(4)
        Me.groupBox18.Size = New System.Drawing.Size(503, 165)
        Me.groupBox18.TabIndex = 6
        Me.groupBox18.TabStop = False
        Me.groupBox18.Text = "Imprime TXT"
        '
        'btnImprimirArquivo
        '
        Me.btnImprimirArquivo.Location = New System.Drawing.Point(8, 118)
        Me.btnImprimirArquivo.Margin = New System.Windows.Forms.Padding(4)
        Me.btnImprimirArquivo.Name = "btnImprimirArquivo"
        Me.btnImprimirArquivo.Size = New System.Drawing.Size(100, 28)
        Me.btnImprimirArquivo.TabIndex = 2
        Me.btnImprimirArquivo.Text = "Imprimir"
        Me.btnImprimirArquivo.UseVisualStyleBackColor = True
        '
        'button3
        '
        Me.button3.Location = New System.Drawing.Point(324, 70)
        Me.button3.Margin = New System.Windows.Forms.Padding(4)
        Me.button3.Name = "button3"
        Me.button3.Size = New System.Drawing.Size(171, 28)
        Me.button3.TabIndex = 1
        Me.button3.Text = "Carregar arquivo"
        Me.button3.UseVisualStyleBackColor = True
        '
        'txtCaminhoArquivo
        '
        Me.txtCaminhoArquivo.Location = New System.Drawing.Point(9, 25)
        Me.txtCaminhoArquivo.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCaminhoArquivo.Name = "txtCaminhoArquivo"
        Me.txtCaminhoArquivo.Size = New System.Drawing.Size(484, 22)
        Me.txtCaminhoArquivo.TabIndex = 0
        '
        'groupBox17
        '
        Me.groupBox17.Controls.Add(Me.btnComandoEspecial)
        Me.groupBox17.Controls.Add(Me.radioButtonGuilhotinhaParcial)
        Me.groupBox17.Controls.Add(Me.radioButtonGuilhotinhaTotal)
        Me.groupBox17.Controls.Add(Me.radioButtonSaltoLinha)
        Me.groupBox17.Controls.Add(Me.radioButtonAbrirGaveta)
        Me.groupBox17.Location = New System.Drawing.Point(8, 7)
        Me.groupBox17.Margin = New System.Windows.Forms.Padding(4)
        Me.groupBox17.Name = "groupBox17"
        Me.groupBox17.Padding = New System.Windows.Forms.Padding(4)
        Me.groupBox17.Size = New System.Drawing.Size(387, 165)
        Me.groupBox17.TabIndex = 0
        Me.groupBox17.TabStop = False
        Me.groupBox17.Text = "Comando TX"
        '
        'btnComandoEspecial
        '
        Me.btnComandoEspecial.Location = New System.Drawing.Point(236, 118)
        Me.btnComandoEspecial.Margin = New System.Windows.Forms.Padding(4)
        Me.btnComandoEspecial.Name = "btnComandoEspecial"
        Me.btnComandoEspecial.Size = New System.Drawing.Size(100, 28)
        Me.btnComandoEspecial.TabIndex = 4
        Me.btnComandoEspecial.Text = "Executar"
        Me.btnComandoEspecial.UseVisualStyleBackColor = True
        '
        'radioButtonGuilhotinhaParcial
        '
        Me.radioButtonGuilhotinhaParcial.AutoSize = True
        Me.radioButtonGuilhotinhaParcial.Location = New System.Drawing.Point(185, 70)
        Me.radioButtonGuilhotinhaParcial.Margin = New System.Windows.Forms.Padding(4)
        Me.radioButtonGuilhotinhaParcial.Name = "radioButtonGuilhotinhaParcial"
        Me.radioButtonGuilhotinhaParcial.Size = New System.Drawing.Size(150, 21)
        Me.radioButtonGuilhotinhaParcial.TabIndex = 3
        Me.radioButtonGuilhotinhaParcial.TabStop = True
        Me.radioButtonGuilhotinhaParcial.Text = "Guilhotina (Parcial)"
        Me.radioButtonGuilhotinhaParcial.UseVisualStyleBackColor = True
        '
        'radioButtonGuilhotinhaTotal
        '
        Me.radioButtonGuilhotinhaTotal.AutoSize = True
        Me.radioButtonGuilhotinhaTotal.Location = New System.Drawing.Point(9, 70)
        Me.radioButtonGuilhotinhaTotal.Margin = New System.Windows.Forms.Padding(4)
        Me.radioButtonGuilhotinhaTotal.Name = "radioButtonGuilhotinhaTotal"
        Me.radioButtonGuilhotinhaTotal.Size = New System.Drawing.Size(139, 21)
        Me.radioButtonGuilhotinhaTotal.TabIndex = 2
        Me.radioButtonGuilhotinhaTotal.TabStop = True
        Me.radioButtonGuilhotinhaTotal.Text = "Guilhotina (Total)"
        Me.radioButtonGuilhotinhaTotal.UseVisualStyleBackColor = True
        '
        'radioButtonSaltoLinha
        '
        Me.radioButtonSaltoLinha.AutoSize = True
        Me.radioButtonSaltoLinha.Location = New System.Drawing.Point(185, 25)
        Me.radioButtonSaltoLinha.Margin = New System.Windows.Forms.Padding(4)
        Me.radioButtonSaltoLinha.Name = "radioButtonSaltoLinha"
        Me.radioButtonSaltoLinha.Size = New System.Drawing.Size(115, 21)
        Me.radioButtonSaltoLinha.TabIndex = 1
        Me.radioButtonSaltoLinha.TabStop = True
        Me.radioButtonSaltoLinha.Text = "Salto de linha"
        Me.radioButtonSaltoLinha.UseVisualStyleBackColor = True
        '
        'radioButtonAbrirGaveta
        '
        Me.radioButtonAbrirGaveta.AutoSize = True
        Me.radioButtonAbrirGaveta.Location = New System.Drawing.Point(9, 25)
        Me.radioButtonAbrirGaveta.Margin = New System.Windows.Forms.Padding(4)
        Me.radioButtonAbrirGaveta.Name = "radioButtonAbrirGaveta"
        Me.radioButtonAbrirGaveta.Size = New System.Drawing.Size(109, 21)
        Me.radioButtonAbrirGaveta.TabIndex = 0
        Me.radioButtonAbrirGaveta.TabStop = True
        Me.radioButtonAbrirGaveta.Text = "Abrir Gaveta"
        Me.radioButtonAbrirGaveta.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'FormMP2032
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1073, 663)
        Me.Controls.Add(Me.Centralizar)
        Me.Name = "FormMP2032"
        Me.Text = "FormMP2032"
        Me.GroupBox23.ResumeLayout(False)
        Me.GroupBox23.PerformLayout()
        Me.GroupBox24.ResumeLayout(False)
        Me.GroupBox24.PerformLayout()
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox21.PerformLayout()
        Me.GroupBox22.ResumeLayout(False)
        Me.GroupBox22.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox20.PerformLayout()
        Me.GroupBox25.ResumeLayout(False)
        Me.GroupBox25.PerformLayout()
        Me.GroupBox26.ResumeLayout(False)
        Me.GroupBox26.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.GroupBox27.ResumeLayout(False)
        Me.GroupBox27.PerformLayout()
        Me.GroupBox28.ResumeLayout(False)
        Me.GroupBox28.PerformLayout()
        Me.GroupBox29.ResumeLayout(False)
        Me.GroupBox29.PerformLayout()
        Me.GroupBox30.ResumeLayout(False)
        Me.GroupBox30.PerformLayout()
        Me.GroupBox31.ResumeLayout(False)
        Me.GroupBox31.PerformLayout()
        Me.GroupBox32.ResumeLayout(False)
        Me.GroupBox32.PerformLayout()
        Me.GroupBox33.ResumeLayout(False)
        Me.GroupBox33.PerformLayout()
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        Me.Centralizar.ResumeLayout(False)
        Me.Centralizar.PerformLayout()
        Me.tbControl.ResumeLayout(False)
        Me.tabPage1.ResumeLayout(False)
        Me.groupBox5.ResumeLayout(False)
        Me.groupBox5.PerformLayout()
        Me.groupBox2.ResumeLayout(False)
        Me.groupBox2.PerformLayout()
        Me.groupBox4.ResumeLayout(False)
        Me.groupBox4.PerformLayout()
        Me.groupBox3.ResumeLayout(False)
        Me.groupBox3.PerformLayout()
        Me.groupBox1.ResumeLayout(False)
        Me.groupBox1.PerformLayout()
        Me.tabPage2.ResumeLayout(False)
        Me.groupBox10.ResumeLayout(False)
        Me.groupBox10.PerformLayout()
        Me.groupBox11.ResumeLayout(False)
        Me.groupBox11.PerformLayout()
        Me.groupBox8.ResumeLayout(False)
        Me.groupBox8.PerformLayout()
        Me.groupBox9.ResumeLayout(False)
        Me.groupBox9.PerformLayout()
        Me.groupBox6.ResumeLayout(False)
        Me.groupBox6.PerformLayout()
        Me.groupBox7.ResumeLayout(False)
        Me.groupBox7.PerformLayout()
        Me.tabPage3.ResumeLayout(False)
        Me.groupBox14.ResumeLayout(False)
        Me.groupBox14.PerformLayout()
        Me.groupBox16.ResumeLayout(False)
        Me.groupBox16.PerformLayout()
        Me.groupBox15.ResumeLayout(False)
        Me.groupBox15.PerformLayout()
        Me.groupBox12.ResumeLayout(False)
        Me.groupBox12.PerformLayout()
        Me.groupBox13.ResumeLayout(False)
        Me.groupBox13.PerformLayout()
        Me.btnImpressaoTestes.ResumeLayout(False)
        Me.groupBox18.ResumeLayout(False)
        Me.groupBox18.PerformLayout()
        Me.groupBox17.ResumeLayout(False)
        Me.groupBox17.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
