<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.btnFlash = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtTempoFlash = New System.Windows.Forms.TextBox()
        Me.gpbDiscagem = New System.Windows.Forms.GroupBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.btnDiscar = New System.Windows.Forms.Button()
        Me.txtNumero = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.btnDesliga = New System.Windows.Forms.Button()
        Me.btnAtende = New System.Windows.Forms.Button()
        Me.btnGetDigits = New System.Windows.Forms.Button()
        Me.btnDesligaRing = New System.Windows.Forms.Button()
        Me.gpbReproduzir = New System.Windows.Forms.GroupBox()
        Me.txtCaminhoStockSigs = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.btnFalaNumero = New System.Windows.Forms.Button()
        Me.btnFalaHora = New System.Windows.Forms.Button()
        Me.btnFalaCardinal = New System.Windows.Forms.Button()
        Me.btnFalaData = New System.Windows.Forms.Button()
        Me.btnFalaDinheiro = New System.Windows.Forms.Button()
        Me.txtReproduzir = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtTwist2 = New System.Windows.Forms.NumericUpDown()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.memStatus = New System.Windows.Forms.RichTextBox()
        Me.txtTwist1 = New System.Windows.Forms.NumericUpDown()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.btnSetFlash = New System.Windows.Forms.Button()
        Me.rbOFFDetPulso = New System.Windows.Forms.RadioButton()
        Me.txtTempoFlashMax = New System.Windows.Forms.TextBox()
        Me.rbONDetPulso = New System.Windows.Forms.RadioButton()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtTempoFlashMin = New System.Windows.Forms.TextBox()
        Me.txtLimiarSilencio = New System.Windows.Forms.NumericUpDown()
        Me.txtBinaDTMF = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.gbpDeteccaoPulso = New System.Windows.Forms.GroupBox()
        Me.txtSensibilidadePulso = New System.Windows.Forms.NumericUpDown()
        Me.gpbConfigurar = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.chkHabilitaFSK = New System.Windows.Forms.CheckBox()
        Me.btnAplicarTwist = New System.Windows.Forms.Button()
        Me.btnIniciaRing = New System.Windows.Forms.Button()
        Me.cbArquivoCP = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtCanal = New System.Windows.Forms.NumericUpDown()
        Me.gpbComandosDeAudio = New System.Windows.Forms.GroupBox()
        Me.btnPararReproducao = New System.Windows.Forms.Button()
        Me.btnReproduzir = New System.Windows.Forms.Button()
        Me.btnPararGravacao = New System.Windows.Forms.Button()
        Me.btnGravar = New System.Windows.Forms.Button()
        Me.txtGanhoGravacao = New System.Windows.Forms.NumericUpDown()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtDigTerminador = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.btnOpenDialog = New System.Windows.Forms.Button()
        Me.txtArquivoAudio = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cbFormatoAudio = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.chkMostraEventosAudio = New System.Windows.Forms.CheckBox()
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.gpbComandosGerais = New System.Windows.Forms.GroupBox()
        Me.pbDigi = New System.Windows.Forms.PictureBox()
        Me.gpbPropriedadesEspeciais = New System.Windows.Forms.GroupBox()
        Me.btnMostraVersao = New System.Windows.Forms.Button()
        Me.gpbInicializacao = New System.Windows.Forms.GroupBox()
        Me.btnFinalizaDriver = New System.Windows.Forms.Button()
        Me.btnIniciaDriver = New System.Windows.Forms.Button()
        Me.btnLimpaLog = New System.Windows.Forms.Button()
        Me.lblCanalInicial = New System.Windows.Forms.Label()
        Me.gpbLog = New System.Windows.Forms.GroupBox()
        Me.gpbTwist = New System.Windows.Forms.GroupBox()
        Me.lblCanalFinal = New System.Windows.Forms.Label()
        Me.vlib = New AxvoicerlibLib.Axvoicerlib()
        Me.gpbDiscagem.SuspendLayout()
        Me.gpbReproduzir.SuspendLayout()
        CType(Me.txtTwist2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTwist1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLimiarSilencio, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbpDeteccaoPulso.SuspendLayout()
        CType(Me.txtSensibilidadePulso, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbConfigurar.SuspendLayout()
        CType(Me.txtCanal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbComandosDeAudio.SuspendLayout()
        CType(Me.txtGanhoGravacao, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbComandosGerais.SuspendLayout()
        CType(Me.pbDigi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbPropriedadesEspeciais.SuspendLayout()
        Me.gpbInicializacao.SuspendLayout()
        Me.gpbLog.SuspendLayout()
        Me.gpbTwist.SuspendLayout()
        CType(Me.vlib, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnFlash
        '
        Me.btnFlash.Location = New System.Drawing.Point(148, 106)
        Me.btnFlash.Name = "btnFlash"
        Me.btnFlash.Size = New System.Drawing.Size(68, 23)
        Me.btnFlash.TabIndex = 7
        Me.btnFlash.Text = "Flash"
        Me.btnFlash.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(113, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Limiar de Silêncio:"
        '
        'txtTempoFlash
        '
        Me.txtTempoFlash.Location = New System.Drawing.Point(107, 107)
        Me.txtTempoFlash.Name = "txtTempoFlash"
        Me.txtTempoFlash.Size = New System.Drawing.Size(39, 21)
        Me.txtTempoFlash.TabIndex = 6
        Me.txtTempoFlash.Text = "150"
        '
        'gpbDiscagem
        '
        Me.gpbDiscagem.Controls.Add(Me.btnFlash)
        Me.gpbDiscagem.Controls.Add(Me.txtTempoFlash)
        Me.gpbDiscagem.Controls.Add(Me.Label18)
        Me.gpbDiscagem.Controls.Add(Me.btnDiscar)
        Me.gpbDiscagem.Controls.Add(Me.txtNumero)
        Me.gpbDiscagem.Controls.Add(Me.Label17)
        Me.gpbDiscagem.Controls.Add(Me.btnDesliga)
        Me.gpbDiscagem.Controls.Add(Me.btnAtende)
        Me.gpbDiscagem.Location = New System.Drawing.Point(6, 74)
        Me.gpbDiscagem.Name = "gpbDiscagem"
        Me.gpbDiscagem.Size = New System.Drawing.Size(223, 134)
        Me.gpbDiscagem.TabIndex = 7
        Me.gpbDiscagem.TabStop = False
        Me.gpbDiscagem.Text = "[ Discagem ]"
        Me.gpbDiscagem.Visible = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(6, 112)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(102, 13)
        Me.Label18.TabIndex = 5
        Me.Label18.Text = "Tempo de Flash:"
        '
        'btnDiscar
        '
        Me.btnDiscar.Location = New System.Drawing.Point(142, 71)
        Me.btnDiscar.Name = "btnDiscar"
        Me.btnDiscar.Size = New System.Drawing.Size(75, 23)
        Me.btnDiscar.TabIndex = 4
        Me.btnDiscar.Text = "Discar"
        Me.btnDiscar.UseVisualStyleBackColor = True
        '
        'txtNumero
        '
        Me.txtNumero.Location = New System.Drawing.Point(61, 47)
        Me.txtNumero.Name = "txtNumero"
        Me.txtNumero.Size = New System.Drawing.Size(155, 21)
        Me.txtNumero.TabIndex = 3
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(6, 53)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(57, 13)
        Me.Label17.TabIndex = 2
        Me.Label17.Text = "Número:"
        '
        'btnDesliga
        '
        Me.btnDesliga.Location = New System.Drawing.Point(89, 20)
        Me.btnDesliga.Name = "btnDesliga"
        Me.btnDesliga.Size = New System.Drawing.Size(75, 23)
        Me.btnDesliga.TabIndex = 1
        Me.btnDesliga.Text = "Desliga"
        Me.btnDesliga.UseVisualStyleBackColor = True
        '
        'btnAtende
        '
        Me.btnAtende.Location = New System.Drawing.Point(8, 20)
        Me.btnAtende.Name = "btnAtende"
        Me.btnAtende.Size = New System.Drawing.Size(75, 23)
        Me.btnAtende.TabIndex = 0
        Me.btnAtende.Text = "Atende"
        Me.btnAtende.UseVisualStyleBackColor = True
        '
        'btnGetDigits
        '
        Me.btnGetDigits.Location = New System.Drawing.Point(216, 48)
        Me.btnGetDigits.Name = "btnGetDigits"
        Me.btnGetDigits.Size = New System.Drawing.Size(75, 23)
        Me.btnGetDigits.TabIndex = 4
        Me.btnGetDigits.Text = "GetDigits"
        Me.btnGetDigits.UseVisualStyleBackColor = True
        '
        'btnDesligaRing
        '
        Me.btnDesligaRing.Location = New System.Drawing.Point(104, 48)
        Me.btnDesligaRing.Name = "btnDesligaRing"
        Me.btnDesligaRing.Size = New System.Drawing.Size(107, 23)
        Me.btnDesligaRing.TabIndex = 3
        Me.btnDesligaRing.Text = "Desliga Ring"
        Me.btnDesligaRing.UseVisualStyleBackColor = True
        Me.btnDesligaRing.Visible = False
        '
        'gpbReproduzir
        '
        Me.gpbReproduzir.Controls.Add(Me.txtCaminhoStockSigs)
        Me.gpbReproduzir.Controls.Add(Me.Label12)
        Me.gpbReproduzir.Controls.Add(Me.btnFalaNumero)
        Me.gpbReproduzir.Controls.Add(Me.btnFalaHora)
        Me.gpbReproduzir.Controls.Add(Me.btnFalaCardinal)
        Me.gpbReproduzir.Controls.Add(Me.btnFalaData)
        Me.gpbReproduzir.Controls.Add(Me.btnFalaDinheiro)
        Me.gpbReproduzir.Controls.Add(Me.txtReproduzir)
        Me.gpbReproduzir.Location = New System.Drawing.Point(6, 314)
        Me.gpbReproduzir.Name = "gpbReproduzir"
        Me.gpbReproduzir.Size = New System.Drawing.Size(512, 95)
        Me.gpbReproduzir.TabIndex = 37
        Me.gpbReproduzir.TabStop = False
        Me.gpbReproduzir.Text = "[ Reproduzir ]"
        '
        'txtCaminhoStockSigs
        '
        Me.txtCaminhoStockSigs.Location = New System.Drawing.Point(182, 61)
        Me.txtCaminhoStockSigs.Name = "txtCaminhoStockSigs"
        Me.txtCaminhoStockSigs.Size = New System.Drawing.Size(324, 21)
        Me.txtCaminhoStockSigs.TabIndex = 7
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(6, 65)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(176, 13)
        Me.Label12.TabIndex = 6
        Me.Label12.Text = "Caminho da pasta StockSigs:"
        '
        'btnFalaNumero
        '
        Me.btnFalaNumero.Location = New System.Drawing.Point(417, 25)
        Me.btnFalaNumero.Name = "btnFalaNumero"
        Me.btnFalaNumero.Size = New System.Drawing.Size(92, 23)
        Me.btnFalaNumero.TabIndex = 5
        Me.btnFalaNumero.Text = "Fala Número"
        Me.btnFalaNumero.UseVisualStyleBackColor = True
        '
        'btnFalaHora
        '
        Me.btnFalaHora.Location = New System.Drawing.Point(345, 25)
        Me.btnFalaHora.Name = "btnFalaHora"
        Me.btnFalaHora.Size = New System.Drawing.Size(72, 23)
        Me.btnFalaHora.TabIndex = 4
        Me.btnFalaHora.Text = "Fala Hora"
        Me.btnFalaHora.UseVisualStyleBackColor = True
        '
        'btnFalaCardinal
        '
        Me.btnFalaCardinal.Location = New System.Drawing.Point(246, 25)
        Me.btnFalaCardinal.Name = "btnFalaCardinal"
        Me.btnFalaCardinal.Size = New System.Drawing.Size(99, 23)
        Me.btnFalaCardinal.TabIndex = 3
        Me.btnFalaCardinal.Text = "Fala Cardinal"
        Me.btnFalaCardinal.UseVisualStyleBackColor = True
        '
        'btnFalaData
        '
        Me.btnFalaData.Location = New System.Drawing.Point(176, 25)
        Me.btnFalaData.Name = "btnFalaData"
        Me.btnFalaData.Size = New System.Drawing.Size(70, 24)
        Me.btnFalaData.TabIndex = 2
        Me.btnFalaData.Text = "Fala Data"
        Me.btnFalaData.UseVisualStyleBackColor = True
        '
        'btnFalaDinheiro
        '
        Me.btnFalaDinheiro.Location = New System.Drawing.Point(120, 25)
        Me.btnFalaDinheiro.Name = "btnFalaDinheiro"
        Me.btnFalaDinheiro.Size = New System.Drawing.Size(56, 23)
        Me.btnFalaDinheiro.TabIndex = 1
        Me.btnFalaDinheiro.Text = "Fala $"
        Me.btnFalaDinheiro.UseVisualStyleBackColor = True
        '
        'txtReproduzir
        '
        Me.txtReproduzir.Location = New System.Drawing.Point(6, 27)
        Me.txtReproduzir.Name = "txtReproduzir"
        Me.txtReproduzir.Size = New System.Drawing.Size(108, 21)
        Me.txtReproduzir.TabIndex = 0
        Me.txtReproduzir.Text = "1234,56"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(94, 23)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(22, 13)
        Me.Label15.TabIndex = 4
        Me.Label15.Text = "dB"
        '
        'txtTwist2
        '
        Me.txtTwist2.Location = New System.Drawing.Point(53, 42)
        Me.txtTwist2.Maximum = New Decimal(New Integer() {42, 0, 0, 0})
        Me.txtTwist2.Name = "txtTwist2"
        Me.txtTwist2.Size = New System.Drawing.Size(37, 21)
        Me.txtTwist2.TabIndex = 3
        Me.txtTwist2.Value = New Decimal(New Integer() {15, 0, 0, 0})
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(6, 25)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(48, 13)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "Twist1:"
        '
        'memStatus
        '
        Me.memStatus.Location = New System.Drawing.Point(6, 20)
        Me.memStatus.Name = "memStatus"
        Me.memStatus.ReadOnly = True
        Me.memStatus.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.memStatus.Size = New System.Drawing.Size(583, 107)
        Me.memStatus.TabIndex = 0
        Me.memStatus.Text = ""
        '
        'txtTwist1
        '
        Me.txtTwist1.Location = New System.Drawing.Point(53, 18)
        Me.txtTwist1.Maximum = New Decimal(New Integer() {42, 0, 0, 0})
        Me.txtTwist1.Name = "txtTwist1"
        Me.txtTwist1.Size = New System.Drawing.Size(37, 21)
        Me.txtTwist1.TabIndex = 2
        Me.txtTwist1.Value = New Decimal(New Integer() {9, 0, 0, 0})
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(6, 47)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(48, 13)
        Me.Label14.TabIndex = 1
        Me.Label14.Text = "Twist2:"
        '
        'btnSetFlash
        '
        Me.btnSetFlash.Location = New System.Drawing.Point(93, 102)
        Me.btnSetFlash.Name = "btnSetFlash"
        Me.btnSetFlash.Size = New System.Drawing.Size(102, 23)
        Me.btnSetFlash.TabIndex = 6
        Me.btnSetFlash.Text = "Set Flash"
        Me.btnSetFlash.UseVisualStyleBackColor = True
        '
        'rbOFFDetPulso
        '
        Me.rbOFFDetPulso.AutoSize = True
        Me.rbOFFDetPulso.Location = New System.Drawing.Point(6, 48)
        Me.rbOFFDetPulso.Name = "rbOFFDetPulso"
        Me.rbOFFDetPulso.Size = New System.Drawing.Size(46, 17)
        Me.rbOFFDetPulso.TabIndex = 1
        Me.rbOFFDetPulso.TabStop = True
        Me.rbOFFDetPulso.Text = "OFF"
        Me.rbOFFDetPulso.UseVisualStyleBackColor = True
        '
        'txtTempoFlashMax
        '
        Me.txtTempoFlashMax.Location = New System.Drawing.Point(149, 75)
        Me.txtTempoFlashMax.Name = "txtTempoFlashMax"
        Me.txtTempoFlashMax.Size = New System.Drawing.Size(45, 21)
        Me.txtTempoFlashMax.TabIndex = 5
        Me.txtTempoFlashMax.Text = "650"
        '
        'rbONDetPulso
        '
        Me.rbONDetPulso.AutoSize = True
        Me.rbONDetPulso.Location = New System.Drawing.Point(6, 26)
        Me.rbONDetPulso.Name = "rbONDetPulso"
        Me.rbONDetPulso.Size = New System.Drawing.Size(42, 17)
        Me.rbONDetPulso.TabIndex = 0
        Me.rbONDetPulso.TabStop = True
        Me.rbONDetPulso.Text = "ON"
        Me.rbONDetPulso.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(2, 81)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(150, 13)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Tempo de Flash Máximo:"
        '
        'txtTempoFlashMin
        '
        Me.txtTempoFlashMin.Location = New System.Drawing.Point(149, 47)
        Me.txtTempoFlashMin.Name = "txtTempoFlashMin"
        Me.txtTempoFlashMin.Size = New System.Drawing.Size(45, 21)
        Me.txtTempoFlashMin.TabIndex = 3
        Me.txtTempoFlashMin.Text = "100"
        '
        'txtLimiarSilencio
        '
        Me.txtLimiarSilencio.Location = New System.Drawing.Point(122, 21)
        Me.txtLimiarSilencio.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtLimiarSilencio.Minimum = New Decimal(New Integer() {42, 0, 0, -2147483648})
        Me.txtLimiarSilencio.Name = "txtLimiarSilencio"
        Me.txtLimiarSilencio.Size = New System.Drawing.Size(45, 21)
        Me.txtLimiarSilencio.TabIndex = 1
        Me.txtLimiarSilencio.Value = New Decimal(New Integer() {30, 0, 0, -2147483648})
        '
        'txtBinaDTMF
        '
        Me.txtBinaDTMF.Location = New System.Drawing.Point(75, 20)
        Me.txtBinaDTMF.Name = "txtBinaDTMF"
        Me.txtBinaDTMF.Size = New System.Drawing.Size(119, 21)
        Me.txtBinaDTMF.TabIndex = 1
        Me.txtBinaDTMF.Text = "1122223333"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(5, 78)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(134, 13)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "Sensibilidade de Pulso"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 53)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(146, 13)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Tempo de Flash Mínimo:"
        '
        'gbpDeteccaoPulso
        '
        Me.gbpDeteccaoPulso.Controls.Add(Me.txtSensibilidadePulso)
        Me.gbpDeteccaoPulso.Controls.Add(Me.Label6)
        Me.gbpDeteccaoPulso.Controls.Add(Me.rbOFFDetPulso)
        Me.gbpDeteccaoPulso.Controls.Add(Me.rbONDetPulso)
        Me.gbpDeteccaoPulso.Location = New System.Drawing.Point(230, 77)
        Me.gbpDeteccaoPulso.Name = "gbpDeteccaoPulso"
        Me.gbpDeteccaoPulso.Size = New System.Drawing.Size(146, 134)
        Me.gbpDeteccaoPulso.TabIndex = 7
        Me.gbpDeteccaoPulso.TabStop = False
        Me.gbpDeteccaoPulso.Text = "[ Detecção de Pulso ]"
        '
        'txtSensibilidadePulso
        '
        Me.txtSensibilidadePulso.Location = New System.Drawing.Point(8, 94)
        Me.txtSensibilidadePulso.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.txtSensibilidadePulso.Minimum = New Decimal(New Integer() {42, 0, 0, -2147483648})
        Me.txtSensibilidadePulso.Name = "txtSensibilidadePulso"
        Me.txtSensibilidadePulso.Size = New System.Drawing.Size(52, 21)
        Me.txtSensibilidadePulso.TabIndex = 3
        Me.txtSensibilidadePulso.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'gpbConfigurar
        '
        Me.gpbConfigurar.Controls.Add(Me.btnSetFlash)
        Me.gpbConfigurar.Controls.Add(Me.txtTempoFlashMax)
        Me.gpbConfigurar.Controls.Add(Me.Label5)
        Me.gpbConfigurar.Controls.Add(Me.txtTempoFlashMin)
        Me.gpbConfigurar.Controls.Add(Me.Label4)
        Me.gpbConfigurar.Controls.Add(Me.txtBinaDTMF)
        Me.gpbConfigurar.Controls.Add(Me.Label3)
        Me.gpbConfigurar.Location = New System.Drawing.Point(6, 77)
        Me.gpbConfigurar.Name = "gpbConfigurar"
        Me.gpbConfigurar.Size = New System.Drawing.Size(223, 134)
        Me.gpbConfigurar.TabIndex = 6
        Me.gpbConfigurar.TabStop = False
        Me.gpbConfigurar.Text = "[ Configurar ]"
        Me.gpbConfigurar.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 26)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Bina DTMF:"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(94, 47)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(22, 13)
        Me.Label16.TabIndex = 5
        Me.Label16.Text = "dB"
        '
        'chkHabilitaFSK
        '
        Me.chkHabilitaFSK.AutoSize = True
        Me.chkHabilitaFSK.Location = New System.Drawing.Point(111, 22)
        Me.chkHabilitaFSK.Name = "chkHabilitaFSK"
        Me.chkHabilitaFSK.Size = New System.Drawing.Size(149, 17)
        Me.chkHabilitaFSK.TabIndex = 5
        Me.chkHabilitaFSK.Text = "Habilita detecção FSK"
        Me.chkHabilitaFSK.UseVisualStyleBackColor = True
        '
        'btnAplicarTwist
        '
        Me.btnAplicarTwist.Location = New System.Drawing.Point(84, 66)
        Me.btnAplicarTwist.Name = "btnAplicarTwist"
        Me.btnAplicarTwist.Size = New System.Drawing.Size(75, 23)
        Me.btnAplicarTwist.TabIndex = 6
        Me.btnAplicarTwist.Text = "Aplicar"
        Me.btnAplicarTwist.UseVisualStyleBackColor = True
        '
        'btnIniciaRing
        '
        Me.btnIniciaRing.Location = New System.Drawing.Point(9, 48)
        Me.btnIniciaRing.Name = "btnIniciaRing"
        Me.btnIniciaRing.Size = New System.Drawing.Size(95, 23)
        Me.btnIniciaRing.TabIndex = 2
        Me.btnIniciaRing.Text = "Inicia Ring"
        Me.btnIniciaRing.UseVisualStyleBackColor = True
        Me.btnIniciaRing.Visible = False
        '
        'cbArquivoCP
        '
        Me.cbArquivoCP.FormattingEnabled = True
        Me.cbArquivoCP.Items.AddRange(New Object() {"cp_default.cfg", "cp_1232d.cfg", "cp_int0210.cfg"})
        Me.cbArquivoCP.Location = New System.Drawing.Point(390, 259)
        Me.cbArquivoCP.Name = "cbArquivoCP"
        Me.cbArquivoCP.Size = New System.Drawing.Size(239, 21)
        Me.cbArquivoCP.TabIndex = 35
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(389, 242)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(240, 13)
        Me.Label11.TabIndex = 34
        Me.Label11.Text = "Arquivo de configuração de CallProgress"
        '
        'txtCanal
        '
        Me.txtCanal.Location = New System.Drawing.Point(47, 20)
        Me.txtCanal.Name = "txtCanal"
        Me.txtCanal.Size = New System.Drawing.Size(52, 21)
        Me.txtCanal.TabIndex = 1
        '
        'gpbComandosDeAudio
        '
        Me.gpbComandosDeAudio.Controls.Add(Me.btnPararReproducao)
        Me.gpbComandosDeAudio.Controls.Add(Me.btnReproduzir)
        Me.gpbComandosDeAudio.Controls.Add(Me.btnPararGravacao)
        Me.gpbComandosDeAudio.Controls.Add(Me.btnGravar)
        Me.gpbComandosDeAudio.Controls.Add(Me.txtGanhoGravacao)
        Me.gpbComandosDeAudio.Controls.Add(Me.Label10)
        Me.gpbComandosDeAudio.Controls.Add(Me.txtDigTerminador)
        Me.gpbComandosDeAudio.Controls.Add(Me.Label9)
        Me.gpbComandosDeAudio.Controls.Add(Me.btnOpenDialog)
        Me.gpbComandosDeAudio.Controls.Add(Me.txtArquivoAudio)
        Me.gpbComandosDeAudio.Controls.Add(Me.Label8)
        Me.gpbComandosDeAudio.Controls.Add(Me.cbFormatoAudio)
        Me.gpbComandosDeAudio.Controls.Add(Me.Label7)
        Me.gpbComandosDeAudio.Location = New System.Drawing.Point(386, 93)
        Me.gpbComandosDeAudio.Name = "gpbComandosDeAudio"
        Me.gpbComandosDeAudio.Size = New System.Drawing.Size(294, 145)
        Me.gpbComandosDeAudio.TabIndex = 33
        Me.gpbComandosDeAudio.TabStop = False
        Me.gpbComandosDeAudio.Text = "[ Comandos de Áudio ]"
        '
        'btnPararReproducao
        '
        Me.btnPararReproducao.Location = New System.Drawing.Point(226, 103)
        Me.btnPararReproducao.Name = "btnPararReproducao"
        Me.btnPararReproducao.Size = New System.Drawing.Size(63, 23)
        Me.btnPararReproducao.TabIndex = 12
        Me.btnPararReproducao.Text = "Parar"
        Me.btnPararReproducao.UseVisualStyleBackColor = True
        '
        'btnReproduzir
        '
        Me.btnReproduzir.Location = New System.Drawing.Point(163, 103)
        Me.btnReproduzir.Name = "btnReproduzir"
        Me.btnReproduzir.Size = New System.Drawing.Size(63, 23)
        Me.btnReproduzir.TabIndex = 11
        Me.btnReproduzir.Text = "Falar"
        Me.btnReproduzir.UseVisualStyleBackColor = True
        '
        'btnPararGravacao
        '
        Me.btnPararGravacao.Location = New System.Drawing.Point(76, 103)
        Me.btnPararGravacao.Name = "btnPararGravacao"
        Me.btnPararGravacao.Size = New System.Drawing.Size(63, 23)
        Me.btnPararGravacao.TabIndex = 10
        Me.btnPararGravacao.Text = "Parar"
        Me.btnPararGravacao.UseVisualStyleBackColor = True
        '
        'btnGravar
        '
        Me.btnGravar.Location = New System.Drawing.Point(13, 103)
        Me.btnGravar.Name = "btnGravar"
        Me.btnGravar.Size = New System.Drawing.Size(63, 23)
        Me.btnGravar.TabIndex = 9
        Me.btnGravar.Text = "Gravar"
        Me.btnGravar.UseVisualStyleBackColor = True
        '
        'txtGanhoGravacao
        '
        Me.txtGanhoGravacao.Location = New System.Drawing.Point(250, 74)
        Me.txtGanhoGravacao.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.txtGanhoGravacao.Minimum = New Decimal(New Integer() {42, 0, 0, -2147483648})
        Me.txtGanhoGravacao.Name = "txtGanhoGravacao"
        Me.txtGanhoGravacao.Size = New System.Drawing.Size(41, 21)
        Me.txtGanhoGravacao.TabIndex = 8
        Me.txtGanhoGravacao.Value = New Decimal(New Integer() {4, 0, 0, 0})
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(128, 80)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(126, 13)
        Me.Label10.TabIndex = 7
        Me.Label10.Text = "Ganho de Gravação:"
        '
        'txtDigTerminador
        '
        Me.txtDigTerminador.Location = New System.Drawing.Point(81, 73)
        Me.txtDigTerminador.Name = "txtDigTerminador"
        Me.txtDigTerminador.Size = New System.Drawing.Size(46, 21)
        Me.txtDigTerminador.TabIndex = 6
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(9, 81)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(73, 13)
        Me.Label9.TabIndex = 5
        Me.Label9.Text = "Díg. Term.:"
        '
        'btnOpenDialog
        '
        Me.btnOpenDialog.Location = New System.Drawing.Point(261, 44)
        Me.btnOpenDialog.Name = "btnOpenDialog"
        Me.btnOpenDialog.Size = New System.Drawing.Size(27, 23)
        Me.btnOpenDialog.TabIndex = 4
        Me.btnOpenDialog.Text = "..."
        Me.btnOpenDialog.UseVisualStyleBackColor = True
        '
        'txtArquivoAudio
        '
        Me.txtArquivoAudio.Location = New System.Drawing.Point(65, 46)
        Me.txtArquivoAudio.Name = "txtArquivoAudio"
        Me.txtArquivoAudio.Size = New System.Drawing.Size(195, 21)
        Me.txtArquivoAudio.TabIndex = 3
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(9, 52)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(56, 13)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "Arquivo:"
        '
        'cbFormatoAudio
        '
        Me.cbFormatoAudio.FormattingEnabled = True
        Me.cbFormatoAudio.Items.AddRange(New Object() {"ffWaveULaw", "ffWavePCM", "ffGsm610", "ffWaveALaw", "ffWave49", "ffGSMRaw"})
        Me.cbFormatoAudio.Location = New System.Drawing.Point(65, 19)
        Me.cbFormatoAudio.Name = "cbFormatoAudio"
        Me.cbFormatoAudio.Size = New System.Drawing.Size(114, 21)
        Me.cbFormatoAudio.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(6, 26)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(59, 13)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Formato:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 26)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(45, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Canal:"
        '
        'chkMostraEventosAudio
        '
        Me.chkMostraEventosAudio.AutoSize = True
        Me.chkMostraEventosAudio.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMostraEventosAudio.Location = New System.Drawing.Point(388, 288)
        Me.chkMostraEventosAudio.Name = "chkMostraEventosAudio"
        Me.chkMostraEventosAudio.Size = New System.Drawing.Size(279, 16)
        Me.chkMostraEventosAudio.TabIndex = 36
        Me.chkMostraEventosAudio.Text = "Mostra eventos de áudio (OnAudioSignalDetected)"
        Me.chkMostraEventosAudio.UseVisualStyleBackColor = True
        '
        'gpbComandosGerais
        '
        Me.gpbComandosGerais.Controls.Add(Me.gpbDiscagem)
        Me.gpbComandosGerais.Controls.Add(Me.gbpDeteccaoPulso)
        Me.gpbComandosGerais.Controls.Add(Me.gpbConfigurar)
        Me.gpbComandosGerais.Controls.Add(Me.chkHabilitaFSK)
        Me.gpbComandosGerais.Controls.Add(Me.btnGetDigits)
        Me.gpbComandosGerais.Controls.Add(Me.btnDesligaRing)
        Me.gpbComandosGerais.Controls.Add(Me.btnIniciaRing)
        Me.gpbComandosGerais.Controls.Add(Me.txtCanal)
        Me.gpbComandosGerais.Controls.Add(Me.Label2)
        Me.gpbComandosGerais.Location = New System.Drawing.Point(6, 93)
        Me.gpbComandosGerais.Name = "gpbComandosGerais"
        Me.gpbComandosGerais.Size = New System.Drawing.Size(379, 217)
        Me.gpbComandosGerais.TabIndex = 32
        Me.gpbComandosGerais.TabStop = False
        Me.gpbComandosGerais.Text = "[ Comandos Gerais ]"
        '
        'pbDigi
        '
        Me.pbDigi.Image = CType(resources.GetObject("pbDigi.Image"), System.Drawing.Image)
        Me.pbDigi.Location = New System.Drawing.Point(522, 1)
        Me.pbDigi.Name = "pbDigi"
        Me.pbDigi.Size = New System.Drawing.Size(158, 78)
        Me.pbDigi.TabIndex = 31
        Me.pbDigi.TabStop = False
        '
        'gpbPropriedadesEspeciais
        '
        Me.gpbPropriedadesEspeciais.Controls.Add(Me.txtLimiarSilencio)
        Me.gpbPropriedadesEspeciais.Controls.Add(Me.Label1)
        Me.gpbPropriedadesEspeciais.Location = New System.Drawing.Point(316, 1)
        Me.gpbPropriedadesEspeciais.Name = "gpbPropriedadesEspeciais"
        Me.gpbPropriedadesEspeciais.Size = New System.Drawing.Size(170, 55)
        Me.gpbPropriedadesEspeciais.TabIndex = 30
        Me.gpbPropriedadesEspeciais.TabStop = False
        Me.gpbPropriedadesEspeciais.Text = "[ Propriedades Especiais ]"
        '
        'btnMostraVersao
        '
        Me.btnMostraVersao.Location = New System.Drawing.Point(209, 20)
        Me.btnMostraVersao.Name = "btnMostraVersao"
        Me.btnMostraVersao.Size = New System.Drawing.Size(98, 23)
        Me.btnMostraVersao.TabIndex = 2
        Me.btnMostraVersao.Text = "Mostra Versão"
        Me.btnMostraVersao.UseVisualStyleBackColor = True
        '
        'gpbInicializacao
        '
        Me.gpbInicializacao.Controls.Add(Me.btnMostraVersao)
        Me.gpbInicializacao.Controls.Add(Me.btnFinalizaDriver)
        Me.gpbInicializacao.Controls.Add(Me.btnIniciaDriver)
        Me.gpbInicializacao.Location = New System.Drawing.Point(3, 2)
        Me.gpbInicializacao.Name = "gpbInicializacao"
        Me.gpbInicializacao.Size = New System.Drawing.Size(312, 54)
        Me.gpbInicializacao.TabIndex = 29
        Me.gpbInicializacao.TabStop = False
        Me.gpbInicializacao.Text = "[ Inicialização ]"
        '
        'btnFinalizaDriver
        '
        Me.btnFinalizaDriver.Location = New System.Drawing.Point(98, 20)
        Me.btnFinalizaDriver.Name = "btnFinalizaDriver"
        Me.btnFinalizaDriver.Size = New System.Drawing.Size(105, 23)
        Me.btnFinalizaDriver.TabIndex = 1
        Me.btnFinalizaDriver.Text = "Finaliza Driver"
        Me.btnFinalizaDriver.UseVisualStyleBackColor = True
        '
        'btnIniciaDriver
        '
        Me.btnIniciaDriver.Location = New System.Drawing.Point(6, 20)
        Me.btnIniciaDriver.Name = "btnIniciaDriver"
        Me.btnIniciaDriver.Size = New System.Drawing.Size(92, 23)
        Me.btnIniciaDriver.TabIndex = 0
        Me.btnIniciaDriver.Text = "Inicia Driver"
        Me.btnIniciaDriver.UseVisualStyleBackColor = True
        '
        'btnLimpaLog
        '
        Me.btnLimpaLog.Location = New System.Drawing.Point(608, 416)
        Me.btnLimpaLog.Name = "btnLimpaLog"
        Me.btnLimpaLog.Size = New System.Drawing.Size(79, 51)
        Me.btnLimpaLog.TabIndex = 40
        Me.btnLimpaLog.Text = "<< Limpar Log"
        Me.btnLimpaLog.UseVisualStyleBackColor = True
        '
        'lblCanalInicial
        '
        Me.lblCanalInicial.AutoSize = True
        Me.lblCanalInicial.Location = New System.Drawing.Point(12, 68)
        Me.lblCanalInicial.Name = "lblCanalInicial"
        Me.lblCanalInicial.Size = New System.Drawing.Size(76, 13)
        Me.lblCanalInicial.TabIndex = 41
        Me.lblCanalInicial.Text = "Canal inicial"
        '
        'gpbLog
        '
        Me.gpbLog.Controls.Add(Me.memStatus)
        Me.gpbLog.Location = New System.Drawing.Point(7, 412)
        Me.gpbLog.Name = "gpbLog"
        Me.gpbLog.Size = New System.Drawing.Size(595, 135)
        Me.gpbLog.TabIndex = 39
        Me.gpbLog.TabStop = False
        Me.gpbLog.Text = "[ Log de Eventos ]"
        '
        'gpbTwist
        '
        Me.gpbTwist.Controls.Add(Me.btnAplicarTwist)
        Me.gpbTwist.Controls.Add(Me.Label16)
        Me.gpbTwist.Controls.Add(Me.Label15)
        Me.gpbTwist.Controls.Add(Me.txtTwist2)
        Me.gpbTwist.Controls.Add(Me.txtTwist1)
        Me.gpbTwist.Controls.Add(Me.Label14)
        Me.gpbTwist.Controls.Add(Me.Label13)
        Me.gpbTwist.Location = New System.Drawing.Point(522, 314)
        Me.gpbTwist.Name = "gpbTwist"
        Me.gpbTwist.Size = New System.Drawing.Size(165, 95)
        Me.gpbTwist.TabIndex = 38
        Me.gpbTwist.TabStop = False
        Me.gpbTwist.Text = "[ Ajuste de Det. DTMF ]"
        '
        'lblCanalFinal
        '
        Me.lblCanalFinal.AutoSize = True
        Me.lblCanalFinal.Location = New System.Drawing.Point(300, 68)
        Me.lblCanalFinal.Name = "lblCanalFinal"
        Me.lblCanalFinal.Size = New System.Drawing.Size(68, 13)
        Me.lblCanalFinal.TabIndex = 42
        Me.lblCanalFinal.Text = "Canal final"
        '
        'vlib
        '
        Me.vlib.Enabled = True
        Me.vlib.Location = New System.Drawing.Point(222, 66)
        Me.vlib.Name = "vlib"
        Me.vlib.OcxState = CType(resources.GetObject("vlib.OcxState"), System.Windows.Forms.AxHost.State)
        Me.vlib.Size = New System.Drawing.Size(27, 27)
        Me.vlib.TabIndex = 43
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(692, 550)
        Me.Controls.Add(Me.vlib)
        Me.Controls.Add(Me.gpbReproduzir)
        Me.Controls.Add(Me.cbArquivoCP)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.gpbComandosDeAudio)
        Me.Controls.Add(Me.chkMostraEventosAudio)
        Me.Controls.Add(Me.gpbComandosGerais)
        Me.Controls.Add(Me.pbDigi)
        Me.Controls.Add(Me.gpbPropriedadesEspeciais)
        Me.Controls.Add(Me.gpbInicializacao)
        Me.Controls.Add(Me.btnLimpaLog)
        Me.Controls.Add(Me.lblCanalInicial)
        Me.Controls.Add(Me.gpbLog)
        Me.Controls.Add(Me.gpbTwist)
        Me.Controls.Add(Me.lblCanalFinal)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.Text = "Programa de Testes para placas VB0404FX PCI  ----- FXS"
        Me.gpbDiscagem.ResumeLayout(False)
        Me.gpbDiscagem.PerformLayout()
        Me.gpbReproduzir.ResumeLayout(False)
        Me.gpbReproduzir.PerformLayout()
        CType(Me.txtTwist2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTwist1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLimiarSilencio, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbpDeteccaoPulso.ResumeLayout(False)
        Me.gbpDeteccaoPulso.PerformLayout()
        CType(Me.txtSensibilidadePulso, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbConfigurar.ResumeLayout(False)
        Me.gpbConfigurar.PerformLayout()
        CType(Me.txtCanal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbComandosDeAudio.ResumeLayout(False)
        Me.gpbComandosDeAudio.PerformLayout()
        CType(Me.txtGanhoGravacao, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbComandosGerais.ResumeLayout(False)
        Me.gpbComandosGerais.PerformLayout()
        CType(Me.pbDigi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbPropriedadesEspeciais.ResumeLayout(False)
        Me.gpbPropriedadesEspeciais.PerformLayout()
        Me.gpbInicializacao.ResumeLayout(False)
        Me.gpbLog.ResumeLayout(False)
        Me.gpbTwist.ResumeLayout(False)
        Me.gpbTwist.PerformLayout()
        CType(Me.vlib, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnFlash As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtTempoFlash As System.Windows.Forms.TextBox
    Friend WithEvents gpbDiscagem As System.Windows.Forms.GroupBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents btnDiscar As System.Windows.Forms.Button
    Friend WithEvents txtNumero As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents btnDesliga As System.Windows.Forms.Button
    Friend WithEvents btnAtende As System.Windows.Forms.Button
    Friend WithEvents btnGetDigits As System.Windows.Forms.Button
    Friend WithEvents btnDesligaRing As System.Windows.Forms.Button
    Friend WithEvents gpbReproduzir As System.Windows.Forms.GroupBox
    Friend WithEvents txtCaminhoStockSigs As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents btnFalaNumero As System.Windows.Forms.Button
    Friend WithEvents btnFalaHora As System.Windows.Forms.Button
    Friend WithEvents btnFalaCardinal As System.Windows.Forms.Button
    Friend WithEvents btnFalaData As System.Windows.Forms.Button
    Friend WithEvents btnFalaDinheiro As System.Windows.Forms.Button
    Friend WithEvents txtReproduzir As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtTwist2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents memStatus As System.Windows.Forms.RichTextBox
    Friend WithEvents txtTwist1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents btnSetFlash As System.Windows.Forms.Button
    Friend WithEvents rbOFFDetPulso As System.Windows.Forms.RadioButton
    Friend WithEvents txtTempoFlashMax As System.Windows.Forms.TextBox
    Friend WithEvents rbONDetPulso As System.Windows.Forms.RadioButton
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtTempoFlashMin As System.Windows.Forms.TextBox
    Friend WithEvents txtLimiarSilencio As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtBinaDTMF As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents gbpDeteccaoPulso As System.Windows.Forms.GroupBox
    Friend WithEvents txtSensibilidadePulso As System.Windows.Forms.NumericUpDown
    Friend WithEvents gpbConfigurar As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents chkHabilitaFSK As System.Windows.Forms.CheckBox
    Friend WithEvents btnAplicarTwist As System.Windows.Forms.Button
    Friend WithEvents btnIniciaRing As System.Windows.Forms.Button
    Friend WithEvents cbArquivoCP As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtCanal As System.Windows.Forms.NumericUpDown
    Friend WithEvents gpbComandosDeAudio As System.Windows.Forms.GroupBox
    Friend WithEvents btnPararReproducao As System.Windows.Forms.Button
    Friend WithEvents btnReproduzir As System.Windows.Forms.Button
    Friend WithEvents btnPararGravacao As System.Windows.Forms.Button
    Friend WithEvents btnGravar As System.Windows.Forms.Button
    Friend WithEvents txtGanhoGravacao As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtDigTerminador As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents btnOpenDialog As System.Windows.Forms.Button
    Friend WithEvents txtArquivoAudio As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cbFormatoAudio As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents chkMostraEventosAudio As System.Windows.Forms.CheckBox
    Friend WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents gpbComandosGerais As System.Windows.Forms.GroupBox
    Friend WithEvents pbDigi As System.Windows.Forms.PictureBox
    Friend WithEvents gpbPropriedadesEspeciais As System.Windows.Forms.GroupBox
    Friend WithEvents btnMostraVersao As System.Windows.Forms.Button
    Friend WithEvents gpbInicializacao As System.Windows.Forms.GroupBox
    Friend WithEvents btnFinalizaDriver As System.Windows.Forms.Button
    Friend WithEvents btnIniciaDriver As System.Windows.Forms.Button
    Friend WithEvents btnLimpaLog As System.Windows.Forms.Button
    Friend WithEvents lblCanalInicial As System.Windows.Forms.Label
    Friend WithEvents gpbLog As System.Windows.Forms.GroupBox
    Friend WithEvents gpbTwist As System.Windows.Forms.GroupBox
    Friend WithEvents lblCanalFinal As System.Windows.Forms.Label
    Friend WithEvents vlib As AxvoicerlibLib.Axvoicerlib

End Class
