Imports voicerlibLib
Imports Xunit

''' <summary>
''' Each job of Form1 through the form as the program joins it, on the board stand-in (by default
''' ports 1-4 FXO, 5-8 FXS), with the far end played through Board; then the rules they rest on.
''' </summary>
Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' The form opened by the running test, so Dispose can close it afterwards; xUnit builds a new
    ''' instance of this class for each test, so f never carries a form over from another test.
    ''' </summary>
    Private f As Form1

    ''' <summary>
    ''' Runs after each test, even a failing one, so no form or running driver is left for the next
    ''' test; Fecha clicks Finaliza driver first when the driver is still enabled, because the form
    ''' refuses to close while it runs.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' The IsDisposed check skips a form the test already closed itself, as
        ' ClosingIsRefusedWhileTheDriverRuns does.
        If f IsNot Nothing AndAlso Not f.IsDisposed Then Fecha(f)
    End Sub

    ''' <summary>
    ''' Short names for the two interface kinds, used to build card layouts in the range tests.
    ''' </summary>
    Const FXO As dvoicerlibInterface = dvoicerlibInterface.iFXO
    Const FXS As dvoicerlibInterface = dvoicerlibInterface.iFXS

    <Fact>
    Public Sub StartLogsBothVersionsAndLeavesOnlyTheStartUsable()
        ' Abre(False) only shows the form without clicking Inicia driver, so the state checked
        ' here is what the form load leaves.
        f = Abre(False)
        ' Both the DLL and the OCX log lines are expected to carry the version of the voicerlib
        ' assembly the tests reference.
        Dim versao As String = GetType(voicerlib).Assembly.GetName().Version.ToString()
        Assert.Contains("Porta 0: (OnFormLoad) - Versao Lib DLL:" & versao, f.memStatus.Text)
        Assert.Contains("Porta 0: (OnFormLoad) - Versao Lib OCX:" & versao, f.memStatus.Text)
        Assert.True(f.btnIniciaDriver.Enabled)
        Assert.False(f.btnFinalizaDriver.Enabled)
        Assert.False(f.gpbComandosGerais.Enabled)
        Assert.False(f.gpbComandosDeAudio.Enabled)
        Assert.False(f.gpbReproduzir.Enabled)
    End Sub

    <Fact>
    Public Sub IniciaDriverFindsTheRangeAndSetsEveryPortUp()
        ' With the default layout, one card of type 22032 with 8 ports, the range runs from 1 to 8
        ' and the channel box stops at 8.
        f = Abre()
        Assert.Contains("Porta 0: 1 placa(s) detectada(s)", f.memStatus.Text)
        Assert.Equal("Primeiro Canal da Placa VB0404FX = 1", f.lblCanalInicial.Text)
        Assert.Equal("Último Canal da Placa VB0404FX = 8", f.lblCanalFinal.Text)
        Assert.Equal(8D, f.txtCanal.Maximum)
        ' Every port in the range gets the same start-up settings, so each one is checked rather
        ' than only the first.
        For porta As Short = 1 To 8
            Assert.Equal("0", Board.Setting(porta, "DetectionType4"))
            Assert.Equal("1", Board.Setting(porta, "DetectionType1"))
            Assert.Equal("-30", Board.Setting(porta, "SilenceThreshold"))
            Assert.Equal("cp_default.cfg", Board.Setting(porta, "CallProgress"))
        Next
        ' The card line goes to port 1 and one interface line goes to each port; ports 4 and 5 are
        ' the FXO/FXS boundary of the default layout.
        Assert.Contains("Porta 1: Info:Card 1: type 22032, 8 ports, firmware 102", f.memStatus.Text)
        Assert.Contains("Porta 4: (4)Interface FXO", f.memStatus.Text)
        Assert.Contains("Porta 5: (5)Interface FXS", f.memStatus.Text)
        Assert.True(f.gpbComandosGerais.Enabled)
        Assert.False(f.btnIniciaDriver.Enabled)
    End Sub

    <Fact>
    Public Sub FinalizaDriverReleasesEveryPortAndShutsTheDriverDown()
        f = Abre()
        ' Port 1 is taken off-hook first, so the cleared OffHook setting shows that finalizing
        ' also hangs up.
        f.btnAtende.PerformClick()
        f.btnFinalizaDriver.PerformClick()
        Assert.False(f.vlib.DriverEnabled)
        Assert.Null(Board.Setting(1, "OffHook"))
        For porta As Short = 1 To 8
            Assert.Null(Board.Setting(porta, "CallProgress"))
        Next
        Assert.Contains("Porta 0: Placa finalizada com sucesso!", f.memStatus.Text)
        Assert.True(f.btnIniciaDriver.Enabled)
    End Sub

    <Fact>
    Public Sub MostraVersaoLogsEachCardsFirmwareInHex()
        f = Abre()
        f.btnMostraVersao.PerformClick()
        Assert.Contains("Porta 1: Placa 1 Versão Firmware: 102H", f.memStatus.Text)
    End Sub

    <Fact>
    Public Sub LimparLogEmptiesTheLog()
        f = Abre(False)
        f.btnLimpaLog.PerformClick()
        Assert.Equal("", f.memStatus.Text)
    End Sub

    <Fact>
    Public Sub CanalShowsTheDialingGroupOnFxoAndTheSettingsOnFxs()
        f = Abre()
        ' Only Value is set, with no click, so changing the channel alone must update nPortaEmUso
        ' and the visible groups. Port 5 is FXS and port 4 is FXO.
        f.txtCanal.Value = 5
        Assert.Equal(5S, f.nPortaEmUso)
        Assert.True(f.gpbConfigurar.Visible)
        Assert.True(f.btnIniciaRing.Visible)
        Assert.True(f.btnDesligaRing.Visible)
        Assert.False(f.gpbDiscagem.Visible)
        f.txtCanal.Value = 4
        Assert.True(f.gpbDiscagem.Visible)
        Assert.False(f.gpbConfigurar.Visible)
        Assert.False(f.btnIniciaRing.Visible)
    End Sub

    <Fact>
    Public Sub IniciaRingSendsTheCallerIdThenRingsAndDesligaRingStops()
        f = Abre()
        f.txtCanal.Value = 5
        ' nContaRing is preset to 3 so that Desliga ring is seen resetting the count to 0.
        f.nContaRing(5) = 3
        f.btnIniciaRing.PerformClick()
        ' The caller ID is dialed on the port before the ring starts; OnAfterDial later logs that
        ' it was sent.
        Assert.Equal("A1122223333C", Board.Setting(5, "Dial"))
        Assert.Equal("1", Board.Setting(5, "Ring"))
        Assert.Contains("Porta 5: (btnIniciaRing_Click) - Iniciou ring com sucesso!", f.memStatus.Text)
        ' Board events arrive on timers, so Espera pumps the form's messages until the line
        ' appears, for up to 3 seconds by default.
        Espera(f, "Porta 5: (OnAfterDial) -> Enviou CallerID(Bina)")
        f.btnDesligaRing.PerformClick()
        Assert.Null(Board.Setting(5, "Ring"))
        Assert.Equal(0, f.nContaRing(5))
        Assert.Contains("Porta 5: Desligou ring com sucesso!", f.memStatus.Text)
    End Sub

    <Fact>
    Public Sub AtendeAndDesligaPickUpAndHangUp()
        f = Abre()
        ' Port 2 is FXO: answering sets OffHook to "0", and hanging up clears it.
        f.txtCanal.Value = 2
        f.btnAtende.PerformClick()
        Assert.Equal("0", Board.Setting(2, "OffHook"))
        Assert.Contains("Porta 2: Atendeu com sucesso!", f.memStatus.Text)
        f.btnDesliga.PerformClick()
        Assert.Null(Board.Setting(2, "OffHook"))
        Assert.Contains("Porta 2: Desligou com sucesso!", f.memStatus.Text)
    End Sub

    <Fact>
    Public Sub DiscarDialsAndSwitchesCallProgressOnWhenDialingEnds()
        f = Abre()
        ' The channel box is left alone, so the dial goes to port 1, the first port of the range.
        f.txtNumero.Text = "0800123"
        f.btnDiscar.PerformClick()
        Assert.Equal("0800123", Board.Setting(1, "Dial"))
        Assert.Contains("Porta 1: Discou com sucesso: 0800123", f.memStatus.Text)
        ' Call progress is switched on only once dialing ends, so the test waits for that log line
        ' before reading CallProgressEnabled.
        Espera(f, "Porta 1: (OnAfterDial) -> Supervisão de linha ALL habilitada com sucesso!")
        Assert.Contains("Porta 1: (OnAfterDial) -> Terminou de Discar", f.memStatus.Text)
        Assert.Equal("1", Board.Setting(1, "CallProgressEnabled"))
    End Sub

    <Fact>
    Public Sub FlashOnFxoAndSetFlashOnFxs()
        f = Abre()
        ' Flash is sent on FXO port 1, and flash times are set on FXS port 5; both pairs come from
        ' the form's own defaults.
        f.btnFlash.PerformClick()
        Assert.Equal("150 0", Board.Setting(1, "Flash"))
        Assert.Contains("Porta 1: Flash executado com sucesso!", f.memStatus.Text)
        f.txtCanal.Value = 5
        f.btnSetFlash.PerformClick()
        Assert.Equal("100 650", Board.Setting(5, "FlashTimes"))
        Assert.Contains("Porta 5: Parametros de Flash setados com sucesso!", f.memStatus.Text)
    End Sub

    <Fact>
    Public Sub GetDigitsCollectsUntilTheTerminator()
        f = Abre()
        ' After the terminator ends collection, the digit buffer read through vlib is empty.
        f.btnGetDigits.PerformClick()
        Assert.Contains("Porta 1: Esperando Digitos...", f.memStatus.Text)
        Board.PressKeys(1, "12#")
        Espera(f, "Porta 1: (OnDigitsReceived) -> Recebeu digito finalizador: 12#")
        Assert.Equal("", f.vlib.ReadDigits(1))
    End Sub

    ''' <summary>
    ''' Covers the three ways collection ends: reaching the maximum count, a pause between digits,
    ''' and no digits at all.
    ''' </summary>
    <Fact>
    Public Sub OnDigitsReceivedLogsTheCountAndBothTimeOuts()
        f = Abre()
        f.btnGetDigits.PerformClick()
        ' Six keys are pressed, but only 12345 is reported, so collection stops at five digits.
        Board.PressKeys(1, "123456")
        Espera(f, "(OnDigitsReceived) -> Alcançou máximo de digitos: 12345")
        f.btnGetDigits.PerformClick()
        Board.PressKeys(1, "7")
        ' The time-outs take seconds to expire, so these waits are raised to 7 and 17 seconds.
        Espera(f, "(OnDigitsReceived) -> Time-out interdigito: 7", 7000)
        f.btnGetDigits.PerformClick()
        Espera(f, "(OnDigitsReceived) -> Time-out global", 17000)
    End Sub

    <Fact>
    Public Sub PulseDetectionEndsInTheStateClickedAndTakesTheSensitivityBox()
        f = Abre()
        ' Clicking the ON radio, then raising the box's Click through ClicaCaixa, applies -3 to
        ' all 8 ports; setting Value alone is not relied on.
        f.rbONDetPulso.PerformClick()
        f.txtSensibilidadePulso.Value = -3
        ClicaCaixa(f.txtSensibilidadePulso)
        For porta As Short = 1 To 8
            Assert.Equal("-3", Board.Setting(porta, "PulseDetection"))
        Next
        ' The log line from port 8, the last of the range, shows the loop reached the end.
        Assert.Contains("Porta 8: Frequência de supervisão alterada.", f.memStatus.Text)
        f.rbOFFDetPulso.PerformClick()
        For porta As Short = 1 To 8
            ' Clicking OFF clears pulse detection on every port.
            Assert.Null(Board.Setting(porta, "PulseDetection"))
        Next
    End Sub

    <Fact>
    Public Sub FskDetectionFollowsTheCheckBoxOnFxoPortsOnly()
        f = Abre()
        ' ClicaCaixa raises the check box's Click, which toggles it. Only ports 1-4 (FXO) get "1
        ' 0", while FXS ports 5-8 stay unset.
        ClicaCaixa(f.chkHabilitaFSK)
        For porta As Short = 1 To 4
            Assert.Equal("1 0", Board.Setting(porta, "FSKDetection"))
            Assert.Null(Board.Setting(porta + 4S, "FSKDetection"))
        Next
        ClicaCaixa(f.chkHabilitaFSK)
        ' The second click writes "0 0" rather than clearing the setting.
        Assert.Equal("0 0", Board.Setting(1, "FSKDetection"))
    End Sub

    <Fact>
    Public Sub AplicarSetsBothTwistValuesOnTheCurrentPort()
        f = Abre()
        ' Twist goes only to the current channel, so port 3 is chosen to make that visible.
        f.txtCanal.Value = 3
        f.txtTwist1.Value = 12
        f.txtTwist2.Value = 20
        f.btnAplicarTwist.PerformClick()
        Assert.Equal("12 20", Board.Setting(3, "Twist"))
        Assert.Contains("Porta 3: Twist configurado para a porta corrente!", f.memStatus.Text)
    End Sub

    <Fact>
    Public Sub SilenceThresholdAndRecordGainBoxesApplyOnClick()
        f = Abre()
        ' The silence threshold applies to every port. Record gain is checked on port 1 only,
        ' together with its log line.
        f.txtLimiarSilencio.Value = -20
        ClicaCaixa(f.txtLimiarSilencio)
        For porta As Short = 1 To 8
            Assert.Equal("-20", Board.Setting(porta, "SilenceThreshold"))
        Next
        f.txtGanhoGravacao.Value = 6
        ClicaCaixa(f.txtGanhoGravacao)
        Assert.Equal("6", Board.Setting(1, "RecordGain"))
        Assert.Contains("Porta 1: Ganho de Gravação alterado para 6", f.memStatus.Text)
    End Sub

    <Fact>
    Public Sub FalarPlaysTheFileInTheChosenFormatAndPararStopsIt()
        f = Abre()
        ' Format index 5 is expected to turn on the board-wide GSM mode, read on port 0, and play
        ' format 3 on port 1.
        f.cbFormatoAudio.SelectedIndex = 5
        ' ArquivoDeAudio writes a zero-filled temp file; 80000 bytes keeps playback running until
        ' Parar is clicked.
        f.txtArquivoAudio.Text = ArquivoDeAudio(80000)
        f.btnReproduzir.PerformClick()
        Assert.Equal("1", Board.Setting(0, "GSMMode"))
        Assert.Equal("3", Board.Setting(1, "PlayFormat"))
        Espera(f, "Porta 1: (OnPlayStart) -> Iniciando Playback")
        f.btnPararReproducao.PerformClick()
        Espera(f, "Porta 1: (OnPlayStop) -> Mensagem Interrompida Manualmente")
        Assert.Contains("Porta 1: Reprodução interrompida com sucesso!", f.memStatus.Text)
    End Sub

    <Fact>
    Public Sub OnPlayStopLogsATerminatorDigitAndTheEndOfTheMessage()
        ' A long file is stopped by the terminator digit, then an 80-byte file plays through to
        ' the end.
        f = Abre()
        f.txtDigTerminador.Text = "#"
        f.txtArquivoAudio.Text = ArquivoDeAudio(80000)
        f.btnReproduzir.PerformClick()
        Espera(f, "(OnPlayStart)")
        Board.PressKeys(1, "#")
        Espera(f, "(OnPlayStop) -> Mensagem Interrompida - Digito  #")
        f.txtArquivoAudio.Text = ArquivoDeAudio(80)
        f.btnReproduzir.PerformClick()
        Espera(f, "(OnPlayStop) -> Fim da Mensagem")
    End Sub

    <Fact>
    Public Sub GravarRecordsWithTheChosenFormatAndGainAndPararStops()
        f = Abre()
        ' The test records to a fixed temp path so the OnRecordStart line can be matched exactly.
        Dim arquivo As String = IO.Path.Combine(IO.Path.GetTempPath(), "gravacao.wav")
        f.cbFormatoAudio.SelectedIndex = 1
        f.txtArquivoAudio.Text = arquivo
        f.btnGravar.PerformClick()
        ' Format index 1 is expected to give record format 2. InputBuffer is "0" while recording
        ' and is cleared once recording stops.
        Assert.Equal("2", Board.Setting(1, "RecordFormat"))
        Assert.Equal("4", Board.Setting(1, "RecordGain"))
        Assert.Equal("0", Board.Setting(1, "InputBuffer"))
        Assert.Contains("Porta 1: Gravação inicializada com sucesso!", f.memStatus.Text)
        Espera(f, "Porta 1: (OnRecordStart) -> Gravando no Arquivo " & arquivo)
        ' The one-second progress event proves recording is under way before Parar is clicked.
        Espera(f, "Porta 1: (OnRecording) -> Gravando 1 segundos")
        f.btnPararGravacao.PerformClick()
        Espera(f, "Porta 1: (OnRecordStop) -> Gravação Interrompida")
        Assert.Contains("Porta 1: Gravação finalizada com sucesso!", f.memStatus.Text)
        Assert.Null(Board.Setting(1, "InputBuffer"))
    End Sub

    <Fact>
    Public Sub OnRecordStopLogsATerminatorDigitAndTheEndOnHangUp()
        ' The first recording ends by the terminator and the second by hanging up; each must clear
        ' InputBuffer.
        f = Abre()
        f.txtDigTerminador.Text = "#"
        f.btnGravar.PerformClick()
        Espera(f, "(OnRecordStart)")
        Board.PressKeys(1, "#")
        Espera(f, "(OnRecordStop) -> Gravação Interrompida - Digito #")
        Assert.Null(Board.Setting(1, "InputBuffer"))
        f.btnGravar.PerformClick()
        Espera(f, "(OnRecordStart)")
        f.btnDesliga.PerformClick()
        Espera(f, "(OnRecordStop) -> Fim da Gravação")
        Assert.Null(Board.Setting(1, "InputBuffer"))
    End Sub

    <Fact>
    Public Sub TheOpenDialogPicksTheAudioFile()
        f = Abre()
        Dim arquivo As String = ArquivoDeAudio(8)
        f.OpenFileDialog.FileName = arquivo
        ' Responde must start before the click, because the dialog blocks. Its timer ticks inside
        ' the dialog's loop and presses the accept button, keeping the preset FileName.
        Responde()
        f.btnOpenDialog.PerformClick()
        Assert.Equal(arquivo, f.txtArquivoAudio.Text)
    End Sub

    <Fact>
    Public Sub TheFalaButtonsSpeakTheTextBox()
        f = Abre()
        ' Each speaking button is paired with a sample text in the format it speaks.
        Dim casos = {(f.btnFalaDinheiro, "1234,56"), (f.btnFalaData, "16/12/2026"), (f.btnFalaCardinal, "1234"),
                     (f.btnFalaHora, "10:30"), (f.btnFalaNumero, "12,5")}
        For Each caso In casos
            ' Espera searches the whole log, so without clearing it the previous case's
            ' end-of-message line would satisfy the wait at once.
            f.btnLimpaLog.PerformClick()
            f.txtReproduzir.Text = caso.Item2
            caso.Item1.PerformClick()
            Espera(f, "Porta 1: (OnPlayStart) -> Iniciando Playback")
            Espera(f, "Porta 1: (OnPlayStop) -> Fim da Mensagem")
        Next
    End Sub

    <Fact>
    Public Sub TheFalaButtonsRefuseAnEmptyBox()
        f = Abre()
        f.btnLimpaLog.PerformClick()
        f.txtReproduzir.Text = ""
        ' With an empty box, each of the five buttons must log exactly one warning and start
        ' nothing.
        For Each botao As Button In {f.btnFalaDinheiro, f.btnFalaData, f.btnFalaCardinal, f.btnFalaHora, f.btnFalaNumero}
            botao.PerformClick()
        Next
        ' Aguarda pumps messages for 100 ms so any timer-driven playback lines would appear before
        ' the count.
        Aguarda(100)
        ' Blank lines are dropped before counting, so exactly 5 lines means only the warnings were
        ' logged.
        Dim linhas As String() = f.memStatus.Lines.Where(Function(l) l <> "").ToArray()
        Assert.Equal(5, linhas.Length)
        Assert.All(linhas, Sub(l) Assert.Equal("Porta 1: ATENÇÃO: Você não informou nada a ser reproduzido", l))
    End Sub

    <Fact>
    Public Sub TheStockSigsBoxSetsThePathOnClick()
        f = Abre()
        f.txtCaminhoStockSigs.Text = "/opt/VoicerLib4/StockSigs"
        ' The path is applied when the box's Click is raised, not when its text changes.
        ClicaCaixa(f.txtCaminhoStockSigs)
        Assert.Equal("/opt/VoicerLib4/StockSigs", f.vlib.StockSigPath)
    End Sub

    <Fact>
    Public Sub ClosingIsRefusedWhileTheDriverRuns()
        f = Abre()
        ' Responde is started before Close because the refusal shows a modal message box; the
        ' caption it answered is kept in Respondida.
        Responde()
        f.Close()
        Assert.Equal("Exemplo - Voicerlib", Respondida)
        Assert.True(f.Visible)
        ' Once the driver is finalized, Close goes through, and closing a form opened with Show
        ' disposes it.
        f.btnFinalizaDriver.PerformClick()
        f.Close()
        Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Public Sub BoardEventsAreLoggedOnTheirPort()
        ' The board events here are asserted with Contains and no Espera, so each is expected to
        ' be logged before the Board call returns.
        f = Abre()
        Board.LiftHandset(5)
        Assert.Contains("Porta 5: (OnLineReady) -> Pegou o Fone (Aparelho)", f.memStatus.Text)
        Board.PressKeys(5, "7")
        Assert.Contains("Porta 5: (OnDigitDetected) -> Recebeu Digito 7", f.memStatus.Text)
        Assert.Equal("0 0", Board.Setting(5, "MF"))
        Board.ReplaceHandset(5)
        Assert.Contains("Porta 5: (OnLineOff) -> Desligou o Fone (Aparelho)", f.memStatus.Text)
        Board.Flash(5)
        Assert.Contains("Porta 5: (OnFlashDetected) -> Detectou Flash", f.memStatus.Text)
        ' Two rings on port 2 are logged as a running count of 2.
        Board.Ring(2)
        Board.Ring(2)
        Assert.Contains("Porta 2: (OnRingDetected) -> 2 Ring(s)", f.memStatus.Text)
        Board.SendCallerID(2, "1133334444", "Maria")
        Assert.Contains("Porta 2: (OnCallerID) -> CallerID: 1133334444 - Nome:Maria", f.memStatus.Text)
        Board.SendFax(3)
        Assert.Contains("Porta 3: (OnFaxDetected) -> Detectou Fax", f.memStatus.Text)
        ' Signal 30 is sent while audio events are hidden and must not be logged; 31 is sent after
        ' the box is checked and is logged in hex as 1F.
        Board.SendAudioSignal(3, 30)
        f.chkMostraEventosAudio.Checked = True
        Board.SendAudioSignal(3, 31)
        Assert.DoesNotContain("Audio - 1E", f.memStatus.Text)
        Assert.Contains("Porta 3: (OnAudioSignalDetected) -> Audio - 1F", f.memStatus.Text)
        Board.CardError(1, 42)
        Assert.Contains("Porta 1: (OnErrorDetected) -> Erro código: 42", f.memStatus.Text)
    End Sub

    <Fact>
    Public Sub AnEmptyCallerIdBoxIsSkippedAndTheRingingFlagChoosesTheToneOnAnswer()
        f = Abre()
        f.txtCanal.Value = 6
        f.txtBinaDTMF.Text = ""
        f.btnIniciaRing.PerformClick()
        Assert.Null(Board.Setting(6, "Dial"))
        Assert.Equal("1", Board.Setting(6, "Ring"))
        Board.LiftHandset(6)
        Assert.Equal("0 0", Board.Setting(6, "MF"))
        Assert.Null(Board.Setting(6, "Ring"))
        Board.ReplaceHandset(6)
        Board.LiftHandset(6)
        Assert.Equal("5 0", Board.Setting(6, "MF"))
    End Sub

    <Fact>
    Public Sub ThePortRangeRunsFromTheFirstToTheLastMatchingPortOrCoversAllPorts()
        ' Board.Layout is shared by all tests, so it is saved here and restored in Finally even
        ' when an assert fails.
        Dim padrao As Card() = Board.Layout
        Try
            ' Ports are numbered across cards: 1-2, 3-6 and 7-8. The middle card is the range the
            ' form settles on, so only ports 3 to 6 get call progress.
            Board.Layout = {New Card(1234, 1, FXO, FXO), New Card(19480, 1, FXO, FXO, FXS, FXS), New Card(1234, 1, FXS, FXS)}
            f = Abre()
            Assert.Equal("Primeiro Canal da Placa VB0404FX = 3", f.lblCanalInicial.Text)
            Assert.Equal("Último Canal da Placa VB0404FX = 6", f.lblCanalFinal.Text)
            Assert.Equal(3D, f.txtCanal.Minimum)
            Assert.Equal(6D, f.txtCanal.Maximum)
            Assert.Null(Board.Setting(2, "CallProgress"))
            Assert.Equal("cp_default.cfg", Board.Setting(3, "CallProgress"))
            Assert.Equal("cp_default.cfg", Board.Setting(6, "CallProgress"))
            Assert.Null(Board.Setting(7, "CallProgress"))
            ' Each layout needs a new form, and Fecha finalizes the driver before closing.
            Fecha(f)

            ' With no card in this layout giving a start, the first label stays empty, the range
            ' starts at 1, and all 3 ports are configured.
            Board.Layout = {New Card(1234, 1, FXO, FXO, FXS)}
            f = Abre()
            Assert.Equal("", f.lblCanalInicial.Text)
            Assert.Equal("Último Canal da Placa VB0404FX = 3", f.lblCanalFinal.Text)
            Assert.Equal(1D, f.txtCanal.Minimum)
            Assert.Equal("cp_default.cfg", Board.Setting(1, "CallProgress"))
            Assert.Equal("cp_default.cfg", Board.Setting(3, "CallProgress"))
            Fecha(f)

            Dim outra As New Card(1234, 1, FXS, FXS, FXS, FXS, FXS, FXS, FXS, FXS)
            ' Six 8-port cards come first, 48 ports in all, so the last card covers ports 49 to
            ' 56.
            Board.Layout = {outra, outra, outra, outra, outra, outra, New Card(22032, 1, FXO, FXO, FXO, FXO, FXS, FXS, FXS, FXS)}
            f = Abre()
            Assert.Equal("Último Canal da Placa VB0404FX = 56", f.lblCanalFinal.Text)
            Assert.Equal("cp_default.cfg", Board.Setting(56, "CallProgress"))
            ' Port 55, an FXS port on the last card, rings and answers the same way as a low port.
            f.txtCanal.Value = 55
            f.txtBinaDTMF.Text = ""
            f.btnIniciaRing.PerformClick()
            Board.LiftHandset(55)
            Assert.Equal("0 0", Board.Setting(55, "MF"))
        Finally
            Board.Layout = padrao
        End Try
    End Sub

    <Fact>
    Public Sub ANonzeroReturnCodeIsLoggedAsAnError()
        Dim padrao As Card() = Board.Layout
        ' With no cards, starting the driver fails with ErrNoBoard. The layout is restored right
        ' away so the second click on Inicia driver succeeds.
        Board.Layout = New Card() {}
        f = Abre()
        Board.Layout = padrao
        Assert.Contains("Porta 0: Inicializacao da Voicerlib - Erro.nRet " & voicerlib.ErrNoBoard, f.memStatus.Text)
        Assert.True(f.btnIniciaDriver.Enabled)
        f.btnIniciaDriver.PerformClick()
        ' Each failing call must log its own message followed by ".nRet " and the returned code: a
        ' bad digit, a missing file, stopping with nothing playing, and an impossible date.
        f.txtNumero.Text = "12X"
        f.btnDiscar.PerformClick()
        Assert.Contains("Porta 1: Erro ao discar.nRet " & voicerlib.ErrDigit, f.memStatus.Text)
        f.txtArquivoAudio.Text = "/nao/existe.wav"
        f.btnReproduzir.PerformClick()
        Assert.Contains("Porta 1: Erro ao inicializar a reprodução.nRet " & voicerlib.ErrNoFile, f.memStatus.Text)
        f.btnPararReproducao.PerformClick()
        Assert.Contains("Porta 1: Erro ao interromper a reprodução.nRet " & voicerlib.ErrIdle, f.memStatus.Text)
        f.txtReproduzir.Text = "31/02/2026"
        f.btnFalaData.PerformClick()
        Assert.Contains("Porta 1: Erro ao executar 'PlayDate'.nRet " & voicerlib.ErrText, f.memStatus.Text)
    End Sub

End Class
