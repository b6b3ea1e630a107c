' A Windows Forms test panel for a telephony board driven through the voicerlib ActiveX control
' vlib. Starting the driver finds the range of ports that belong to the board, sets up digit
' detection, silence threshold and call progress on each of them, and then enables the command
' groups. Button handlers act either on the current port nPortaEmUso, chosen in txtCanal, or on
' every port from nCanalInicial to nCanalFinal, and each result is written to the log box through
' MostraStatus or MostraRetorno. The vlib_On* handlers log library events and carry some flows
' further: vlib_OnAfterDial starts ringing on FXS ports, vlib_OnLineReady reads the nRinging flag
' and vlib_OnDigitsReceived reads and clears collected digits. The driver must be started before
' the port commands are used, and it must be shut down before the form will close.
Imports voicerlibLib

Public Class Form1

    ''' <summary>
    ''' Current port for the single-port commands. It is set to the first board port when the driver
    ''' starts, and txtCanal_ValueChanged updates it while the driver is enabled.
    ''' </summary>
    Public nPortaEmUso As Int16
    ''' <summary>
    ''' First and last ports of the board range found at start. Shutdown, pulse detection and the
    ''' silence-threshold loops all run from nCanalInicial to nCanalFinal inclusive, so both bounds
    ''' must be set before those handlers do useful work.
    ''' </summary>
    Public nCanalInicial As Int16
    Public nCanalFinal As Int16
    Public nQtdePlacas As Int32
    ''' <summary>
    ''' Each driver start zeroes only entries 1 to 81. Index 0 is left alone, in line with the
    ''' 1-based port numbers used throughout.
    ''' </summary>
    Public nCanal(81) As Int32
    ''' <summary>
    ''' Per-port ring counter. vlib_OnRingDetected increments it. btnDesligaRing_Click resets it,
    ''' and so does a driver start for ports 1 to GetPortsCount, so the logged count keeps growing
    ''' across rings until one of those resets.
    ''' </summary>
    Public nContaRing(81) As Int32
    ''' <summary>
    ''' Indexed by port number; the declared bound gives indices 0..81. Set to 1 while a ring
    ''' started from this form is active.
    ''' </summary>
    Public nRinging(81) As Int32

    ''' <summary>
    ''' Enables the command groups and fills the input boxes with default values after a successful
    ''' start. There is no Return statement, so callers get 0.
    ''' </summary>
    Public Function HabilitaTelaStartVoicerLib() As Int32

        btnIniciaDriver.Enabled = False
        btnFinalizaDriver.Enabled = True
        btnMostraVersao.Enabled = True
        btnAplicarTwist.Enabled = True

        gpbComandosGerais.Enabled = True
        gpbPropriedadesEspeciais.Enabled = True
        gpbComandosDeAudio.Enabled = True
        gpbReproduzir.Enabled = True
        gpbLog.Enabled = True

        txtBinaDTMF.Text = "1122223333"
        txtTempoFlashMin.Text = "100"
        txtSensibilidadePulso.Text = "5"
        txtTempoFlashMax.Text = "650"
        txtLimiarSilencio.Text = "-30"
        txtArquivoAudio.Text = "C:\teste.wav"
        txtDigTerminador.Text = ""
        txtGanhoGravacao.Text = "4"
        txtReproduzir.Text = "1234,56"

        ' If these assignments change the buttons' state, their CheckedChanged handlers run and
        ' call the library over nCanalInicial..nCanalFinal. btnIniciaDriver_Click sets that range
        ' before calling this method.
        rbONDetPulso.Checked = False
        rbOFFDetPulso.Checked = True

        cbFormatoAudio.Text = ""
        ' Selects the first audio format. The combo must hold at least one item, or this
        ' assignment throws.
        cbFormatoAudio.SelectedIndex = 0
        ' The stock-signature folder follows whichever program-files folder exists, checking the
        ' Portuguese name first. If neither exists, the box keeps its previous text. The library
        ' only receives this path when txtCaminhoStockSigs is clicked.
        If IO.Directory.Exists("C:\Arquivos de Programas") = True Then
            txtCaminhoStockSigs.Text = "C:\Arquivos de Programas\VoicerLib4\StockSigs"
        Else
            If IO.Directory.Exists("C:\Program Files") = True Then
                txtCaminhoStockSigs.Text = "C:\Program Files\VoicerLib4\StockSigs"
            End If
        End If

        ' Fills in the default call-progress file only when the box is empty, so a file chosen
        ' earlier survives a stop and restart.
        If (cbArquivoCP.Text = "") Then
            cbArquivoCP.Text = "cp_default.cfg"
        End If

    End Function

    ''' <summary>
    ''' Puts the screen back into the not-started state: only the start button and the log group
    ''' stay usable, the range labels and the log are cleared, and FSK is unchecked. It is called at
    ''' load, at shutdown, and right after a successful start, before the port scan fills the screen
    ''' again. Returns 0, since there is no Return statement.
    ''' </summary>
    Public Function DesabilitaTelaShutDown() As Int32

        lblCanalInicial.Text = ""
        lblCanalFinal.Text = ""

        btnIniciaDriver.Enabled = True
        btnFinalizaDriver.Enabled = False
        btnMostraVersao.Enabled = False
        btnAplicarTwist.Enabled = False

        gpbComandosGerais.Enabled = False
        gpbPropriedadesEspeciais.Enabled = False
        gpbComandosDeAudio.Enabled = False
        gpbReproduzir.Enabled = False
        gpbLog.Enabled = True

        memStatus.Text = ""

        chkHabilitaFSK.Checked = False

    End Function

    ''' <summary>
    ''' Adds one line to the log naming the port and the text, and keeps the newest line in view.
    ''' </summary>
    Public Sub MostraStatus(ByVal nPorta As Int32, ByVal strTexto As String)
        ' Callers pass port 0 for messages that are not tied to a port. For example, port 3 with
        ' "Flash executado com sucesso!" logs "Porta 3: Flash executado com sucesso!".
        memStatus.AppendText("Porta " & nPorta.ToString & ": " & strTexto & vbCrLf)
        ' Moving the caret to the end before calling ScrollToCaret is what brings the new line
        ' into view.
        memStatus.SelectionStart = memStatus.TextLength
        memStatus.ScrollToCaret()
    End Sub

    ''' <summary>
    ''' Logs the text with the outcome of a library return code: success for 0, else the code.
    ''' </summary>
    Public Sub MostraRetorno(ByVal nPorta As Int32, ByVal nRet As Int32, ByVal strTexto As String)
        ' For example, nRet 7 with "Inicializacao da Voicerlib " logs "Inicializacao da Voicerlib
        ' - Erro.nRet 7".
        If nRet = 0 Then
            MostraStatus(nPorta, strTexto & "- Sucesso")
        Else
            MostraStatus(nPorta, strTexto & "- Erro.nRet " & nRet.ToString)
        End If
    End Sub

    Private Sub btnLimpaLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLimpaLog.Click
        memStatus.Text = ""
    End Sub

    ''' <summary>
    ''' If txtBinaDTMF has text, it is dialed on the current port wrapped as "A...C", and then
    ''' SetRing starts ringing. A failed Dial is logged but does not stop the ring attempt. nRinging
    ''' is set only when SetRing returns 0, and vlib_OnLineReady reads and clears it when the
    ''' handset is picked up.
    ''' </summary>
    Private Sub btnIniciaRing_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIniciaRing.Click

        Dim nRet As Int16

        If vlib.DriverEnabled Then
            If txtBinaDTMF.Text <> "" Then
                ' For example, "1122223333" is sent as "A1122223333C". On an FXS port,
                ' vlib_OnAfterDial calls SetRing again once this dial finishes.
                nRet = vlib.Dial(nPortaEmUso, "A" & txtBinaDTMF.Text & "C", 20, 1)
                If nRet <> 0 Then
                    MostraStatus(nPortaEmUso, "(btnIniciaRing_Click) - Erro ao executar Dial.nRet " & nRet.ToString)
                End If
            End If

            nRet = vlib.SetRing(nPortaEmUso, 1, 1)

            If nRet <> 0 Then
                MostraStatus(nPortaEmUso, "(btnIniciaRing_Click) - Erro ao iniciar ring.nRet " & nRet.ToString)
            Else
                MostraStatus(nPortaEmUso, "(btnIniciaRing_Click) - Iniciou ring com sucesso!")
                nRinging(nPortaEmUso) = 1
            End If
        Else
            MostraStatus(0, "(btnIniciaRing_Click) - ATENÇÃO: O Driver Não Está Inicializado")
        End If

    End Sub
    ''' <summary>
    ''' The ring counter is reset whatever SetRing returns, but nRinging is cleared only on success.
    ''' After a failed stop, vlib_OnLineReady still treats the port as rung.
    ''' </summary>
    Private Sub btnDesligaRing_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDesligaRing.Click

        Dim nRet As Int32
        If vlib.DriverEnabled Then

            nRet = vlib.SetRing(nPortaEmUso, 0, 1)
            If nRet <> 0 Then
                MostraStatus(nPortaEmUso, "Erro ao desligar ring.nRet " & nRet.ToString)
            Else
                MostraStatus(nPortaEmUso, "Desligou ring com sucesso!")
                nRinging(nPortaEmUso) = 0
            End If
            nContaRing(nPortaEmUso) = 0
        Else
            MostraStatus(0, "ATENÇÃO: O Driver Não Está Inicializado")
        End If

    End Sub

    Private Sub btnFlash_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFlash.Click
        Dim nRet As Int16

        ' The flash time must parse as a 16-bit integer. Empty or non-numeric text makes the
        ' conversion throw out of the handler.
        nRet = vlib.Flash(nPortaEmUso, Convert.ToInt16(txtTempoFlash.Text), 0)

        If nRet <> 0 Then
            MostraStatus(nPortaEmUso, "Erro ao executar Flash.nRet " & nRet.ToString)

        Else
            MostraStatus(nPortaEmUso, "Flash executado com sucesso!")
        End If

    End Sub

    Private Sub btnGetDigits_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGetDigits.Click

        Dim nRet As Int16

        ' Discards digits already buffered on the port so they are not counted in the new
        ' collection.
        vlib.ClearDigits(nPortaEmUso)

        ' A zero return only means collection has started. The outcome arrives later in
        ' vlib_OnDigitsReceived, chosen by its status code, and that handler clears the buffer
        ' again.
        nRet = vlib.GetDigits(nPortaEmUso, 5, "#", 15000, 5000)

        If nRet <> 0 Then
            MostraStatus(nPortaEmUso, "Erro no GetDigits.nRet " & nRet.ToString)

        Else
            MostraStatus(nPortaEmUso, "Esperando Digitos...")
        End If
    End Sub

    Private Sub btnDiscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDiscar.Click

        Dim nRet As Int16

        If vlib.DriverEnabled Then
            ' Dials the text of txtNumero as typed. vlib_OnAfterDial reports when dialing finishes
            ' and, on ports other than FXS, enables call progress.
            nRet = vlib.Dial(nPortaEmUso, txtNumero.Text, 0, 1)
            If nRet <> 0 Then
                MostraStatus(nPortaEmUso, "Erro ao discar.nRet " & nRet.ToString)

            Else
                MostraStatus(nPortaEmUso, "Discou com sucesso: " + txtNumero.Text)
            End If

        Else
            MostraStatus(0, "ATENÇÃO: O Driver Não Está Inicializado")
        End If
    End Sub

    Private Sub btnReproduzir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReproduzir.Click

        Dim nRet As Int16

        ' Maps the combo index to a play-format code: 0→0, 1→2, 2→3, 3→4, 4→5 and 5→3. Indices 2
        ' and 5 share code 3 and differ only in the SetGSMMode call made first, which takes no
        ' port argument. An index outside 0..5 sets nothing, so the port keeps its previous
        ' format.
        Select Case cbFormatoAudio.SelectedIndex
            Case 0

                nRet = vlib.SetPlayFormat(nPortaEmUso, 0)
                If nRet <> 0 Then
                    MostraStatus(nPortaEmUso, "Erro ao setar formato de reprodução.nRet " & nRet.ToString)
                End If

            Case 1

                nRet = vlib.SetPlayFormat(nPortaEmUso, 2)
                If nRet <> 0 Then
                    MostraStatus(nPortaEmUso, "Erro ao setar formato de reprodução.nRet " & nRet.ToString)
                End If
            Case 2

                vlib.SetGSMMode(0)
                nRet = vlib.SetPlayFormat(nPortaEmUso, 3)
                If nRet <> 0 Then
                    MostraStatus(nPortaEmUso, "Erro ao setar formato de reprodução.nRet " & nRet.ToString)
                End If

            Case 3

                nRet = vlib.SetPlayFormat(nPortaEmUso, 4)
                If nRet <> 0 Then
                    MostraStatus(nPortaEmUso, "Erro ao setar formato de reprodução.nRet " & nRet.ToString)
                End If

            Case 4

                nRet = vlib.SetPlayFormat(nPortaEmUso, 5)
                If nRet <> 0 Then
                    MostraStatus(nPortaEmUso, "Erro ao setar formato de reprodução.nRet " & nRet.ToString)
                End If


            Case 5

                vlib.SetGSMMode(1)
                nRet = vlib.SetPlayFormat(nPortaEmUso, 3)
                If nRet <> 0 Then
                    MostraStatus(nPortaEmUso, "Erro ao setar formato de reprodução.nRet " & nRet.ToString)
                End If

        End Select

        ' Runs even when setting the format failed, because that failure is only logged.
        ' vlib_OnPlayStop reports how playback ended.
        nRet = vlib.PlayFile(nPortaEmUso, txtArquivoAudio.Text, txtDigTerminador.Text, 0)

        If nRet <> 0 Then
            MostraStatus(nPortaEmUso, "Erro ao inicializar a reprodução.nRet " & nRet.ToString)

        Else
            MostraStatus(nPortaEmUso, "Reprodução inicializada com sucesso.nRet " & nRet.ToString)
        End If

    End Sub

    Private Sub btnPararReproducao_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPararReproducao.Click

        Dim nRet As Int16
        nRet = vlib.StopPlayFile(nPortaEmUso)

        If nRet <> 0 Then
            MostraStatus(nPortaEmUso, "Erro ao interromper a reprodução.nRet " & nRet.ToString)

        Else
            MostraStatus(nPortaEmUso, "Reprodução interrompida com sucesso!")
        End If
    End Sub

    Private Sub txtCanal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCanal.Click

    End Sub

    Private Sub btnIniciaDriver_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIniciaDriver.Click

        Dim nRet As Int16

        Dim nCanalIni As Integer
        Dim nPars As Integer
        Dim Counter As Integer
        Dim nPortas As Integer
        Dim strInfo As String = ""
        Dim nPtr As IntPtr
        ' A 300-byte unmanaged buffer receives the ANSI card-info strings below. It is freed at
        ' the end of the handler on both the success and the failure path.
        nPtr = System.Runtime.InteropServices.Marshal.AllocHGlobal(300)

        ' Picks the config folder the same way as the stock-signature path: the Portuguese
        ' program-files folder first, then the English one. If neither exists, ConfigPath keeps
        ' its current value.
        If IO.Directory.Exists("C:\Arquivos de Programas") = True Then

            vlib.ConfigPath = "C:\Arquivos de Programas\VoicerLib4"
        Else
            If IO.Directory.Exists("C:\Program Files") = True Then

                vlib.ConfigPath = "C:\Program Files\VoicerLib4"
            End If
        End If


        nRet = vlib.StartVoicerLib()

        MostraRetorno(0, nRet, "Inicializacao da Voicerlib ")

        If nRet = 0 Then
            ' Clears the labels and the log and disables the controls before the scan.
            ' HabilitaTelaStartVoicerLib enables them again once the range is known.
            DesabilitaTelaShutDown()
            MostraStatus(0, vlib.CardsCount.ToString + " placa(s) detectada(s)")

            ' A provisional upper bound equal to the port count. It is narrowed to the board range
            ' further down.
            txtCanal.Maximum = vlib.GetPortsCount()
            nCanalInicial = 0
            nCanalFinal = 0
            nCanalIni = 0
            For nPars = 1 To 81
                nCanal(nPars) = 0
            Next

            ' The first port whose card type matches either of the two tested codes becomes
            ' nCanalInicial. Every later matching port overwrites nCanalFinal, so it ends as the
            ' last match, while nCanalIni tracks the last port scanned. For example, 8 ports with
            ' ports 5–8 matching give the range 5..8.
            For nPars = 1 To vlib.GetPortsCount()
                nCanalIni = nPars
                If ((vlib.GetPortCardType(nPars) = 22032) Or (vlib.GetPortCardType(nPars) = 19480)) And (nCanalInicial = 0) Then
                    nCanalInicial = nPars
                    lblCanalInicial.Text = "Primeiro Canal da Placa VB0404FX = " & nCanalInicial.ToString
                ElseIf ((vlib.GetPortCardType(nPars) = 22032) Or (vlib.GetPortCardType(nPars) = 19480)) Then
                    nCanalFinal = nCanalIni
                    lblCanalFinal.Text = "Último Canal da Placa VB0404FX = " & nCanalFinal.ToString
                End If
            Next nPars

            ' With only one matching port, or none, nCanalFinal falls back to the last port
            ' scanned. For example, 8 ports with only port 3 matching give 3..8, and no match
            ' gives 1..8. With zero ports the range is 1..0, so the per-board loops do not run.
            If nCanalFinal = 0 Then
                nCanalFinal = nCanalIni
                lblCanalFinal.Text = "Último Canal da Placa VB0404FX = " & nCanalFinal.ToString
            End If

            If nCanalInicial = 0 Then
                nCanalInicial = 1
            End If

            txtCanal.Text = nCanalInicial.ToString
            txtCanal.Minimum = nCanalInicial
            txtCanal.Maximum = nCanalFinal

            ' Set directly rather than left to txtCanal_ValueChanged, which only fires when the
            ' control's value actually changes.
            nPortaEmUso = nCanalInicial
            HabilitaTelaStartVoicerLib()
            ' Clears the ring counters and flags for every port from 1 to GetPortsCount, not just
            ' the board range.
            For nPars = 1 To vlib.GetPortsCount()
                nContaRing(nPars) = 0
                nRinging(nPars) = 0
            Next
            ' Sets up each board port. Every failure is logged and the next step still runs, so
            ' one bad port does not stop the others. The silence threshold text must parse as
            ' Int16 (the default "-30" gives -30), otherwise the conversion throws out of the
            ' handler.
            For nPortas = nCanalInicial To nCanalFinal

                ' CONFIGURACAO PARA DTMF
                nRet = vlib.SetDetectionType(nPortas, 4, 0) 'Desabilita detecção de digito MF
                If nRet <> 0 Then
                    MostraStatus(nPortas, "Erro ao desabilitar detecção de MF.nRet " & nRet.ToString)
                End If

                nRet = vlib.SetDetectionType(nPortas, 1, 1) 'habilita detecção de digito DTMF

                If nRet <> 0 Then
                    MostraStatus(nPortas, "Erro ao habilitar detecção de DTMF.nRet " & nRet.ToString)
                End If

                ' CONFIGURACAO PARA CALLPROGRESS
                nRet = vlib.SetSilenceThreshold(nPortas, Convert.ToInt16(txtLimiarSilencio.Text))

                If nRet <> 0 Then
                    MostraStatus(nPortas, "Erro ao setar limiar para detecção de atendimento.nRet " & nRet.ToString)
                End If

                'PASSAR CONFIGURACOES DO ARQUIVO cp_default.cfg
                nRet = vlib.CreateCallProgress(nPortas, cbArquivoCP.Text)
                ' A return of 1120 is logged as a warning that the file is outdated, not as a
                ' plain failure. Either way the loop goes on, and btnFinalizaDriver_Click later
                ' disables and destroys call progress on the same range.
                If nRet <> 0 Then
                    If nRet = 1120 Then
                        MostraStatus(nPortas, "ATENCAO: O arquivo de configuraçao " & cbArquivoCP.Text & " está desatualizado e pode causar mal funcionamento do callprogress. nRet: " & nRet.ToString)
                    Else
                        MostraStatus(nPortas, "Erro ao criar supervisão de linha. nRet: " & nRet.ToString)
                    End If

                Else
                    MostraStatus(nPortas, "Supervisão de linha 'criado' com sucesso usando " & cbArquivoCP.Text)
                End If

            Next nPortas

            ' Each card's info is written into the shared buffer and read back as ANSI text. The
            ' card number fills the port slot of the log line.
            For nPars = 1 To vlib.GetCardsCount()
                vlib.GetCardInfo(nPars, nPtr)
                strInfo = System.Runtime.InteropServices.Marshal.PtrToStringAnsi(nPtr)
                MostraStatus(nPars, "Info:" + strInfo)
            Next nPars

            Dim nInterface As Int32
            ' Logs the interface of each board port. A value outside the five listed produces no
            ' line.
            For Counter = nCanalInicial To nCanalFinal
                nInterface = vlib.GetPortInterface(Counter)

                Select Case nInterface
                    Case dvoicerlibInterface.iDigital
                        MostraStatus(Counter, "(" & Counter.ToString & ")Interface Digital")
                    Case dvoicerlibInterface.iFXO
                        MostraStatus(Counter, "(" & Counter.ToString & ")Interface FXO")
                    Case dvoicerlibInterface.iFX
                        MostraStatus(Counter, "(" & Counter.ToString & ")Interface FX")
                    Case dvoicerlibInterface.iGSM
                        MostraStatus(Counter, "(" & Counter.ToString & ")Interface GSM")
                    Case dvoicerlibInterface.iFXS
                        MostraStatus(Counter, "(" & Counter.ToString & ")Interface FXS")
                End Select
            Next Counter
        End If

        ' Runs whether or not the start succeeded, so the buffer is released on both paths.
        System.Runtime.InteropServices.Marshal.FreeHGlobal(nPtr)

    End Sub

    ''' <summary>
    ''' The screen is reset to the stopped state before the driver check. For each board port the
    ''' handler hangs up, then disables and destroys the call progress created at start; a failed
    ''' step is logged and the remaining steps still run. Shutdown is called after all ports, and a
    ''' failure there is shown in a message box. Form1_FormClosing keeps refusing to close while
    ''' DriverEnabled is true.
    ''' </summary>
    Private Sub btnFinalizaDriver_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFinalizaDriver.Click

        Dim nRet As Int16
        Dim Counter As Integer

        DesabilitaTelaShutDown()

        If vlib.DriverEnabled Then
            For Counter = nCanalInicial To nCanalFinal
                nRet = vlib.HangUp(Counter)
                If nRet <> 0 Then
                    MostraStatus(Counter, "Erro ao desligar a porta.nRet " & nRet.ToString)

                End If
                nRet = vlib.DisableCallProgress(Counter)
                If nRet <> 0 Then
                    MostraStatus(Counter, "Erro ao desabilitar CallProgress.nRet " & nRet.ToString)
                End If

                nRet = vlib.DestroyCallProgress(Counter)
                If nRet <> 0 Then
                    MostraStatus(Counter, "Erro ao destruir CallProgress.nRet " & nRet.ToString)
                End If

            Next Counter

            nRet = vlib.ShutdownVoicerLib()

            If nRet <> 0 Then
                MessageBox.Show("Não foi possível finalizar a placa.nRet " & nRet.ToString)

            Else
                MostraStatus(0, "Placa finalizada com sucesso!")
            End If
        End If
    End Sub

    Private Sub btnMostraVersao_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMostraVersao.Click

        If vlib.DriverEnabled Then
            Dim Counter As Integer

            For Counter = 1 To vlib.GetCardsCount()
                ' Hex formats the firmware value, so 258 is logged as "102H". The card number
                ' fills the port slot of the log line.
                MostraStatus(Counter, "Placa " & Counter.ToString() & " Versão Firmware: " & Hex(vlib.GetVersion(Counter)) & "H")
            Next Counter
        Else
            MostraStatus(0, "Para saber a versão é necessário inicializar o Driver. ")
        End If

    End Sub

    ''' <summary>
    ''' Runs on every change of this button's state, whether it becomes checked or unchecked,
    ''' because Checked is not tested. Each run calls EnablePulseDetection on every board port with
    ''' the sensitivity box value, which must parse as Int16.
    ''' </summary>
    Private Sub rbONDetPulso_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbONDetPulso.CheckedChanged

        Dim nRet As Int16
        Dim Counter As Integer

        For Counter = nCanalInicial To nCanalFinal

            nRet = vlib.EnablePulseDetection(Counter, Convert.ToInt16(txtSensibilidadePulso.Text))

            If nRet <> 0 Then
                MostraStatus(Counter, "Erro ao habilitar detecção de pulso")
            Else
                MostraStatus(Counter, "Detecção de pulso habilitada com sucesso!")

            End If

        Next Counter
    End Sub

    ''' <summary>
    ''' Also runs on both check and uncheck, calling DisablePulseDetection on every board port and
    ''' logging each result.
    ''' </summary>
    Private Sub rbOFFDetPulso_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbOFFDetPulso.CheckedChanged

        Dim nRet As Int16
        Dim Counter As Integer

        For Counter = nCanalInicial To nCanalFinal

            nRet = vlib.DisablePulseDetection(Counter)

            If nRet <> 0 Then
                MostraStatus(Counter, "Erro ao desabilitar detecção de pulso")

            Else
                MostraStatus(Counter, "Detecção de pulso desabilitada com sucesso!")

            End If


        Next Counter

    End Sub

    ''' <summary>
    ''' The five speech buttons share one pattern. They need the driver enabled and a non-empty
    ''' txtReproduzir, pass that text to the library as typed on the current port, and log only
    ''' failures. The default "1234,56" is what this button speaks first.
    ''' </summary>
    Private Sub btnFalaDinheiro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFalaDinheiro.Click

        Dim nRet As Int16

        If vlib.DriverEnabled Then
            If txtReproduzir.Text <> "" Then

                nRet = vlib.PlayCurrency(nPortaEmUso, txtReproduzir.Text, "#", 0)
                If nRet <> 0 Then
                    MostraStatus(nPortaEmUso, "Erro ao executar 'PlayCurrency'.nRet " & nRet.ToString)

                End If
            Else
                MostraStatus(nPortaEmUso, "ATENÇÃO: Você não informou nada a ser reproduzido")
            End If
        Else
            MostraStatus(0, "ATENÇÃO: O Driver Não Está Inicializado")
        End If

    End Sub

    Private Sub btnFalaData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFalaData.Click

        Dim nRet As Int16

        If vlib.DriverEnabled Then
            If txtReproduzir.Text <> "" Then

                ' The "d/m/y" argument tells PlayDate to read the text in day/month/year order.
                nRet = vlib.PlayDate(nPortaEmUso, txtReproduzir.Text, "d/m/y", "#", 0)
                If nRet <> 0 Then
                    MostraStatus(nPortaEmUso, "Erro ao executar 'PlayDate'.nRet " & nRet.ToString)

                End If
            Else
                MostraStatus(nPortaEmUso, "ATENÇÃO: Você não informou nada a ser reproduzido")
            End If
        Else
            MostraStatus(0, "ATENÇÃO: O Driver Não Está Inicializado")
        End If

    End Sub

    Private Sub btnFalaCardinal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFalaCardinal.Click

        Dim nRet As Int16

        If vlib.DriverEnabled Then
            If txtReproduzir.Text <> "" Then

                ' Same checks as btnFalaDinheiro_Click. This call and PlayNumber pass 500 as the
                ' last argument, where the currency, date and time calls pass 0.
                nRet = vlib.PlayCardinal(nPortaEmUso, txtReproduzir.Text, "#", 500)
                If nRet <> 0 Then
                    MostraStatus(nPortaEmUso, "Erro ao executar 'PlayCardinal'.nRet " & nRet.ToString)

                End If
            Else
                MostraStatus(nPortaEmUso, "ATENÇÃO: Você não informou nada a ser reproduzido")
            End If
        Else
            MostraStatus(0, "ATENÇÃO: O Driver Não Está Inicializado")
        End If

    End Sub

    Private Sub btnFalaHora_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFalaHora.Click

        Dim nRet As Int16

        If vlib.DriverEnabled Then
            If txtReproduzir.Text <> "" Then

                nRet = vlib.PlayTime(nPortaEmUso, txtReproduzir.Text, "#", 0)
                If nRet <> 0 Then
                    MostraStatus(nPortaEmUso, "Erro ao executar 'PlayTime'.nRet " & nRet.ToString)

                End If
            Else
                MostraStatus(nPortaEmUso, "ATENÇÃO: Você não informou nada a ser reproduzido")
            End If
        Else
            MostraStatus(0, "ATENÇÃO: O Driver Não Está Inicializado")
        End If

    End Sub

    Private Sub btnFalaNumero_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFalaNumero.Click

        Dim nRet As Int16

        If vlib.DriverEnabled Then
            If txtReproduzir.Text <> "" Then

                nRet = vlib.PlayNumber(nPortaEmUso, txtReproduzir.Text, "#", 500)

                If nRet <> 0 Then
                    MostraStatus(nPortaEmUso, "Erro ao executar 'PlayNumber'.nRet " & nRet.ToString)

                End If
            Else
                MostraStatus(nPortaEmUso, "ATENÇÃO: Você não informou nada a ser reproduzido")
            End If
        Else
            MostraStatus(0, "ATENÇÃO: O Driver Não Está Inicializado")
        End If

    End Sub

    Private Sub txtCaminhoStockSigs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCaminhoStockSigs.Click

        ' Only clicking the box pushes its text into StockSigPath. The default path written by
        ' HabilitaTelaStartVoicerLib is not applied until then.
        vlib.StockSigPath = txtCaminhoStockSigs.Text


    End Sub

    ''' <summary>
    ''' Runs when a Dial finishes. On FXS ports the dial is logged as sent caller ID and ringing is
    ''' started; nRinging is not set here, so vlib_OnLineReady only sees the flag set by
    ''' btnIniciaRing_Click. On other ports call progress is disabled first, ignoring the result,
    ''' and then enabled with argument 1, which the log calls ALL.
    ''' </summary>
    Private Sub vlib_OnAfterDial(ByVal sender As System.Object, ByVal e As AxvoicerlibLib._DvoicerlibEvents_OnAfterDialEvent) Handles vlib.OnAfterDial

        Dim nRet As Int16

        If vlib.GetPortInterface(e.port) = dvoicerlibInterface.iFXS Then

            MostraStatus(e.port, "(OnAfterDial) -> Enviou CallerID(Bina)")

            nRet = vlib.SetRing(e.port, 1, 1)

            If nRet <> 0 Then

                MostraStatus(e.port, "(OnAfterDial) -> Erro ao iniciar ring.nRet " & nRet.ToString)

            Else

                MostraStatus(e.port, "(OnAfterDial) -> Iniciou ring com sucesso! ")


            End If

        Else

            MostraStatus(e.port, "(OnAfterDial) -> Terminou de Discar")
            vlib.DisableCallProgress(e.port)
            nRet = vlib.EnableCallProgress(e.port, 1)

            If nRet <> 0 Then
                MostraStatus(e.port, "(OnAfterDial) -> Erro habilitar supervisão de linha ALL.nRet " + nRet.ToString)

            Else
                MostraStatus(e.port, "(OnAfterDial) -> Supervisão de linha ALL habilitada com sucesso!")
            End If

        End If

    End Sub

    Private Sub vlib_OnAudioSignalDetected(sender As System.Object, e As AxvoicerlibLib._DvoicerlibEvents_OnAudioSignalDetectedEvent) Handles vlib.OnAudioSignalDetected

        ' Logs only while chkMostraEventosAudio is checked. The signal code is shown in hex, so 26
        ' appears as "1A".
        If chkMostraEventosAudio.Checked Then
            MostraStatus(e.port, "(OnAudioSignalDetected) -> Audio - " + Hex(e.signalCode))
        End If

    End Sub

    Private Sub vlib_OnCallerID(ByVal sender As System.Object, ByVal e As AxvoicerlibLib._DvoicerlibEvents_OnCallerIDEvent) Handles vlib.OnCallerID

        ' The number comes from the event, and the name is looked up with GetNameID for the same
        ' port.
        MostraStatus(e.port, "(OnCallerID) -> CallerID: " + e.number + " - Nome:" + vlib.GetNameID(e.port))


    End Sub

    Private Sub vlib_OnDigitDetected(ByVal sender As System.Object, ByVal e As AxvoicerlibLib._DvoicerlibEvents_OnDigitDetectedEvent) Handles vlib.OnDigitDetected

        ' Chr turns the digit's character code into text, so 53 becomes "5". On FXS ports the
        ' handler also calls GenerateMF(port, 0, 0), the same call made by vlib_OnLineOff.
        If vlib.GetPortInterface(e.port) = dvoicerlibInterface.iFXS Then

            MostraStatus(e.port, "(OnDigitDetected) -> Recebeu Digito " + Chr(e.digit))
            vlib.GenerateMF(e.port, 0, 0)
        Else
            MostraStatus(e.port, "(OnDigitDetected) -> Recebeu Digito " + Chr(e.digit))

        End If

    End Sub

    Private Sub vlib_OnDigitsReceived(ByVal sender As System.Object, ByVal e As AxvoicerlibLib._DvoicerlibEvents_OnDigitsReceivedEvent) Handles vlib.OnDigitsReceived

        ' Each listed outcome reads the collected digits for the log.
        Select Case e.status

            Case dvoicerlibStatusCode.scMaxDigits

                MostraStatus(e.port, "(OnDigitsReceived) -> Alcançou máximo de digitos: " + vlib.ReadDigits(e.port))

            Case dvoicerlibStatusCode.scTerminator

                MostraStatus(e.port, "(OnDigitsReceived) -> Recebeu digito finalizador: " + vlib.ReadDigits(e.port))

            Case dvoicerlibStatusCode.scDigitsTimeOut

                MostraStatus(e.port, "(OnDigitsReceived) -> Time-out global " + vlib.ReadDigits(e.port))

            Case dvoicerlibStatusCode.scInterDigitTimeOut

                MostraStatus(e.port, "(OnDigitsReceived) -> Time-out interdigito: " + vlib.ReadDigits(e.port))

        End Select

        ' Runs for every status, including any not listed above, so the next collection starts
        ' empty.
        vlib.ClearDigits(e.port)

    End Sub

    Private Sub vlib_OnErrorDetected(ByVal sender As System.Object, ByVal e As AxvoicerlibLib._DvoicerlibEvents_OnErrorDetectedEvent) Handles vlib.OnErrorDetected

        ' The card number is passed where MostraStatus expects a port, so the line reads "Porta
        ' <card>".
        MostraStatus(e.card, "(OnErrorDetected) -> Erro código: " + e.errorCode.ToString)

    End Sub

    Private Sub vlib_OnFaxDetected(ByVal sender As System.Object, ByVal e As AxvoicerlibLib._DvoicerlibEvents_OnFaxDetectedEvent) Handles vlib.OnFaxDetected

        MostraStatus(e.port, "(OnFaxDetected) -> Detectou Fax")

    End Sub

    Private Sub vlib_OnFlashDetected(ByVal sender As System.Object, ByVal e As AxvoicerlibLib._DvoicerlibEvents_OnFlashDetectedEvent) Handles vlib.OnFlashDetected

        MostraStatus(e.port, "(OnFlashDetected) -> Detectou Flash")

    End Sub

    Private Sub vlib_OnLineOff(ByVal sender As System.Object, ByVal e As AxvoicerlibLib._DvoicerlibEvents_OnLineOffEvent) Handles vlib.OnLineOff

        MostraStatus(e.port, "(OnLineOff) -> Desligou o Fone (Aparelho)")
        ' The same GenerateMF(port, 0, 0) call is made on FXS digit detection and on pick-up after
        ' a ring.
        vlib.GenerateMF(e.port, 0, 0)

    End Sub

    Private Sub vlib_OnLineReady(ByVal sender As System.Object, ByVal e As AxvoicerlibLib._DvoicerlibEvents_OnLineReadyEvent) Handles vlib.OnLineReady

        MostraStatus(e.port, "(OnLineReady) -> Pegou o Fone (Aparelho)")

        ' The flag set by btnIniciaRing_Click chooses the branch: when set, it is cleared and
        ' GenerateMF gets 0; otherwise GenerateMF gets 5. For example, ringing port 2 and picking
        ' up takes the first branch, and hanging up and picking up again takes the second. The
        ' port must be within 0..81 to index the array.
        If nRinging(e.port) <> 0 Then
            nRinging(e.port) = 0
            vlib.GenerateMF(e.port, 0, 0)
        Else
            vlib.GenerateMF(e.port, 5, 0)
        End If

    End Sub

    Private Sub vlib_OnPlayStart(ByVal sender As System.Object, ByVal e As AxvoicerlibLib._DvoicerlibEvents_OnPlayStartEvent) Handles vlib.OnPlayStart

        MostraStatus(e.port, "(OnPlayStart) -> Iniciando Playback")

    End Sub

    Private Sub vlib_OnPlayStop(ByVal sender As System.Object, ByVal e As AxvoicerlibLib._DvoicerlibEvents_OnPlayStopEvent) Handles vlib.OnPlayStop

        ' sscDigit reads the digits that stopped playback without clearing them. Every other
        ' status is logged as the end of the message.
        Select Case e.stopStatus

            Case dvoicerlibStopCode.sscUser
                MostraStatus(e.port, "(OnPlayStop) -> Mensagem Interrompida Manualmente")

            Case dvoicerlibStopCode.sscDigit
                MostraStatus(e.port, "(OnPlayStop) -> Mensagem Interrompida - Digito  " + vlib.ReadDigits(e.port))

            Case Else
                MostraStatus(e.port, "(OnPlayStop) -> Fim da Mensagem")

        End Select

    End Sub

    Private Sub vlib_OnRecording(ByVal sender As System.Object, ByVal e As AxvoicerlibLib._DvoicerlibEvents_OnRecordingEvent) Handles vlib.OnRecording

        MostraStatus(e.port, "(OnRecording) -> Gravando " + e.elapsedTime.ToString + " segundos")

    End Sub

    Private Sub vlib_OnRecordStart(ByVal sender As System.Object, ByVal e As AxvoicerlibLib._DvoicerlibEvents_OnRecordStartEvent) Handles vlib.OnRecordStart

        ' Logs the current text of txtArquivoAudio, not a name carried by the event, so editing
        ' the box after starting changes what is logged.
        MostraStatus(e.port, "(OnRecordStart) -> Gravando no Arquivo " + txtArquivoAudio.Text)

    End Sub

    Private Sub vlib_OnRecordStop(ByVal sender As System.Object, ByVal e As AxvoicerlibLib._DvoicerlibEvents_OnRecordStopEvent) Handles vlib.OnRecordStop

        Select Case e.stopStatus

            Case dvoicerlibStopCode.sscUser
                MostraStatus(e.port, "(OnRecordStop) -> Gravação Interrompida")

            Case dvoicerlibStopCode.sscDigit
                MostraStatus(e.port, "(OnRecordStop) -> Gravação Interrompida - Digito " + vlib.ReadDigits(e.port))

            Case Else
                MostraStatus(e.port, "(OnRecordStop) -> Fim da Gravação")

        End Select

        Dim nRet As Int16
        ' Disables the input buffer that btnGravar_Click enabled before recording, so each
        ' EnableInputBuffer is paired with this call.
        nRet = vlib.DisableInputBuffer(e.port)

        If nRet <> 0 Then
            MostraStatus(e.port, "(OnRecordStop) -> Erro ao desabilitar a gravação.nRet " + nRet.ToString)

        End If

    End Sub

    Private Sub vlib_OnRingDetected(ByVal sender As System.Object, ByVal e As AxvoicerlibLib._DvoicerlibEvents_OnRingDetectedEvent) Handles vlib.OnRingDetected

        ' The count grows with each ring on that port until btnDesligaRing_Click or a driver start
        ' resets it. For example, three rings log 1, 2 and 3.
        nContaRing(e.port) = nContaRing(e.port) + 1
        MostraStatus(e.port, "(OnRingDetected) -> " + nContaRing(e.port).ToString + " Ring(s)")

    End Sub

    ''' <summary>
    ''' Reapplies pulse detection across the board range with the new sensitivity, whatever
    ''' rbOFFDetPulso shows. CShort throws on empty or non-numeric text, and nothing here catches
    ''' it.
    ''' </summary>
    Private Sub txtSensibilidadePulso_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSensibilidadePulso.Click

        Dim nRet As Int16
        Dim Counter As Integer
        If vlib.DriverEnabled Then
            For Counter = nCanalInicial To nCanalFinal
                nRet = vlib.EnablePulseDetection(Counter, CShort(txtSensibilidadePulso.Text))
                If nRet <> 0 Then
                    MostraStatus(Counter, "Erro ao modificar a frequência de supervisão.nRet " & nRet.ToString)
                Else
                    MostraStatus(Counter, "Frequência de supervisão alterada.")
                End If
            Next Counter
        Else
            MostraStatus(0, "ATENÇÃO: O Driver Não Está Inicializado")
        End If

    End Sub

    ''' <summary>
    ''' Closing is cancelled while the driver runs, so the user has to stop it with
    ''' btnFinalizaDriver_Click, which hangs up and tears down call progress first.
    ''' </summary>
    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        If vlib.DriverEnabled Then
            MessageBox.Show("Finalize o Driver antes de fechar a aplicação!", "Exemplo - Voicerlib", MessageBoxButtons.OK, MessageBoxIcon.Information)

            e.Cancel = True
        Else
            e.Cancel = False
        End If
    End Sub

    ''' <summary>
    ''' Puts the controls in the stopped state, then reads two version strings through one reused
    ''' 300-byte buffer. The second GetLibVersion argument is 0 for the DLL and 1 for the OCX, going
    ''' by the log labels, and the buffer is freed after both reads.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim strVersao As String = " "

        DesabilitaTelaShutDown()
        Dim nPtr As IntPtr
        nPtr = System.Runtime.InteropServices.Marshal.AllocHGlobal(300)
        vlib.GetLibVersion(nPtr, 0)
        strVersao = System.Runtime.InteropServices.Marshal.PtrToStringAnsi(nPtr)
        MostraStatus(0, "(OnFormLoad) - Versao Lib DLL:" + strVersao)
        vlib.GetLibVersion(nPtr, 1)
        strVersao = System.Runtime.InteropServices.Marshal.PtrToStringAnsi(nPtr)
        MostraStatus(0, "(OnFormLoad) - Versao Lib OCX:" + strVersao)
        System.Runtime.InteropServices.Marshal.FreeHGlobal(nPtr)
    End Sub

    Private Sub btnGravar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGravar.Click

        Dim nRet As Int16

        ' Uses the same index-to-code map as btnReproduzir_Click, but with SetRecordFormat.
        ' Indices 2 and 5 again share code 3 and differ only in SetGSMMode.
        Select Case cbFormatoAudio.SelectedIndex
            Case 0

                nRet = vlib.SetRecordFormat(nPortaEmUso, 0)

                If nRet <> 0 Then
                    MostraStatus(nPortaEmUso, "Erro ao setar formato de reprodução.nRet " & nRet.ToString)

                End If

            Case 1
                nRet = vlib.SetRecordFormat(nPortaEmUso, 2)
                If nRet <> 0 Then
                    MostraStatus(nPortaEmUso, "Erro ao setar formato de reprodução.nRet " & nRet.ToString)
                End If
            Case 2
                vlib.SetGSMMode(0)
                nRet = vlib.SetRecordFormat(nPortaEmUso, 3)
                If nRet <> 0 Then
                    MostraStatus(nPortaEmUso, "Erro ao setar formato de reprodução.nRet " & nRet.ToString)
                End If
            Case 3
                nRet = vlib.SetRecordFormat(nPortaEmUso, 4)
                If nRet <> 0 Then
                    MostraStatus(nPortaEmUso, "Erro ao setar formato de reprodução.nRet " & nRet.ToString)
                End If
            Case 4
                nRet = vlib.SetRecordFormat(nPortaEmUso, 5)
                If nRet <> 0 Then
                    MostraStatus(nPortaEmUso, "Erro ao setar formato de reprodução.nRet " & nRet.ToString)
                End If
            Case 5
                vlib.SetGSMMode(1)
                nRet = vlib.SetRecordFormat(nPortaEmUso, 3)
                If nRet <> 0 Then
                    MostraStatus(nPortaEmUso, "Erro ao setar formato de reprodução.nRet " & nRet.ToString)
                End If

        End Select

        ' The gain text must parse as Int16, so the default "4" gives 4.
        nRet = vlib.SetRecordGain(nPortaEmUso, Convert.ToInt16(txtGanhoGravacao.Text))

        If nRet <> 0 Then
            MostraStatus(nPortaEmUso, "Erro ao setar ganho de gravação.nRet " & nRet.ToString)
        End If

        ' RecordFile is attempted only when enabling the input buffer succeeds. Format and gain
        ' failures above are logged and do not block it.
        nRet = vlib.EnableInputBuffer(nPortaEmUso, 0)

        If nRet <> 0 Then
            MostraStatus(nPortaEmUso, "Erro ao habilitar a gravação.nRet " & nRet.ToString)

        Else
            nRet = vlib.RecordFile(nPortaEmUso, txtArquivoAudio.Text, txtDigTerminador.Text)
            If nRet <> 0 Then
                MostraStatus(nPortaEmUso, "Erro ao inicializar a gravação.nRet " & nRet.ToString)
            Else
                MostraStatus(nPortaEmUso, "Gravação inicializada com sucesso!")
            End If

        End If

    End Sub

    Private Sub txtLimiarSilencio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLimiarSilencio.Click

        Dim nRet As Int16
        Dim Counter As Integer

        For Counter = nCanalInicial To nCanalFinal

            ' The same value source as at driver start: the text must parse as Int16, and the
            ' threshold goes to every port of the board range.
            nRet = vlib.SetSilenceThreshold(Counter, Convert.ToInt16(txtLimiarSilencio.Text))

            If nRet <> 0 Then
                MostraStatus(Counter, "Erro ao setar limiar para detecção de atendimento.nRet " & nRet.ToString)
            Else
                MostraStatus(Counter, "Limiar para detecção de atendimento alterada.")
            End If

        Next Counter
    End Sub

    Private Sub txtGanhoGravacao_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtGanhoGravacao.Click

        Dim nRet As Int16

        If vlib.DriverEnabled Then
            ' Applies the gain to the current port right away. btnGravar_Click also sets it before
            ' each recording.
            nRet = vlib.SetRecordGain(nPortaEmUso, Convert.ToInt16(txtGanhoGravacao.Text))
            If nRet <> 0 Then
                MostraStatus(nPortaEmUso, "Erro ao setar 'Ganho de Gravacao'.nRet " & nRet.ToString)
            Else
                MostraStatus(nPortaEmUso, "Ganho de Gravação alterado para " & txtGanhoGravacao.Text)
            End If
        Else
            MostraStatus(0, "ATENÇÃO: O Driver Não Está Inicializado")
        End If

    End Sub

    Private Sub btnPararGravacao_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPararGravacao.Click


        Dim nRet As Int16

        ' The stop is then reported through vlib_OnRecordStop, which disables the input buffer.
        nRet = vlib.StopRecordFile(nPortaEmUso)

        If nRet <> 0 Then
            MostraStatus(nPortaEmUso, "Erro ao finalizar a gravação.nRet " & nRet.ToString)

        Else
            MostraStatus(nPortaEmUso, "Gravação finalizada com sucesso!")
        End If

    End Sub

    Private Sub btnAplicarTwist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAplicarTwist.Click

        Dim nRet As Int16

        ' Passes the text of both twist boxes to SetTwist for the current port only.
        nRet = vlib.SetTwist(nPortaEmUso, txtTwist1.Text, txtTwist2.Text)
        If nRet <> 0 Then
            MostraStatus(nPortaEmUso, "Erro ao configurar twist.nRet " & nRet.ToString)

        Else
            MostraStatus(nPortaEmUso, "Twist configurado para a porta corrente!")
        End If

    End Sub

    Private Sub btnDesliga_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDesliga.Click

        Dim nRet As Int16

        If vlib.DriverEnabled Then
            ' Does nothing, and logs nothing, when the driver is not enabled.
            nRet = vlib.HangUp(nPortaEmUso)
            If nRet <> 0 Then
                MostraStatus(nPortaEmUso, "Erro ao desligar.nRet " & nRet.ToString)

            Else
                MostraStatus(nPortaEmUso, "Desligou com sucesso!")
            End If
        End If

    End Sub

    Private Sub btnSetFlash_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetFlash.Click

        Dim nRet As Int16
        ' The minimum and maximum flash times come from two boxes, 100 and 650 by default, and
        ' both must parse as Int16.
        nRet = vlib.SetFlash(nPortaEmUso, Convert.ToInt16(txtTempoFlashMin.Text), Convert.ToInt16(txtTempoFlashMax.Text))

        If nRet <> 0 Then
            MostraStatus(nPortaEmUso, "Erro ao setar parametros de Flash.nRet " & nRet.ToString)

        Else
            MostraStatus(nPortaEmUso, "Parametros de Flash setados com sucesso!")
        End If


    End Sub

    Private Sub btnAtende_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAtende.Click

        Dim nRet As Int16

        If vlib.DriverEnabled Then
            ' Picks up the current port. Like btnDesliga_Click, it is silent when the driver is
            ' off.
            nRet = vlib.PickUp(nPortaEmUso, 0)

            If nRet <> 0 Then
                MostraStatus(nPortaEmUso, "Erro ao atender.nRet " & nRet.ToString)
            Else
                MostraStatus(nPortaEmUso, "Atendeu com sucesso!")
            End If
        End If

    End Sub

    ''' <summary>
    ''' Click is raised after the check state toggles, so Checked already holds the new state. Only
    ''' FXO ports are touched, across all ports rather than the board's range.
    ''' </summary>
    Private Sub chkHabilitaFSK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHabilitaFSK.Click

        Dim Counter As Int32

        If Not chkHabilitaFSK.Checked Then
            For Counter = 1 To vlib.GetPortsCount()
                If vlib.GetPortInterface(Counter) = dvoicerlibInterface.iFXO Then
                    ' Only the second argument follows the box, 0 to disable and 1 to enable. The
                    ' third argument is 0 in both branches.
                    vlib.EnableFSKDetection(Counter, 0, 0)
                End If
            Next
        Else
            For Counter = 1 To vlib.GetPortsCount()
                If vlib.GetPortInterface(Counter) = dvoicerlibInterface.iFXO Then
                    vlib.EnableFSKDetection(Counter, 1, 0)
                End If
            Next
        End If
    End Sub

    Private Sub btnOpenDialog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpenDialog.Click
        ' Cancelling the dialog leaves the previous path in place.
        If OpenFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtArquivoAudio.Text = OpenFileDialog.FileName
        End If
    End Sub

    Private Sub txtCanal_ValueChanged(sender As System.Object, e As System.EventArgs) Handles txtCanal.ValueChanged

        ' Any exception, such as a value too large for Int16, is swallowed, leaving the previous
        ' port and panel state. FXO ports show the dialing group and hide the ring buttons. FX and
        ' FXS ports show the config group and the ring buttons. Other interfaces leave visibility
        ' as it was.
        Try
            If vlib.DriverEnabled Then

                nPortaEmUso = Convert.ToInt16(txtCanal.Value)

                'SETAR PROPRIEDADES DE ACORDO COM O TIPO DE INTERFACE ANALOGICA USADA
                If (vlib.GetPortInterface(nPortaEmUso) = dvoicerlibInterface.iFXO) Then

                    gpbDiscagem.Visible = True
                    gpbConfigurar.Visible = False
                    btnIniciaRing.Visible = False
                    btnDesligaRing.Visible = False
                Else
                    If vlib.GetPortInterface(nPortaEmUso) = dvoicerlibInterface.iFX Or vlib.GetPortInterface(nPortaEmUso) = dvoicerlibInterface.iFXS Then
                        gpbDiscagem.Visible = False
                        gpbConfigurar.Visible = True
                        btnIniciaRing.Visible = True
                        btnDesligaRing.Visible = True
                    End If

                End If

            End If


        Catch ex As Exception

        End Try


    End Sub

End Class
