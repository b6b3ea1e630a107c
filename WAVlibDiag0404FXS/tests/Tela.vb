Imports System.Reflection
Imports Xunit

''' <summary>
''' Opens Form1 as the program does, drives it and reads its log. Board events come from timers,
''' so waiting pumps the form's messages.
''' </summary>
Module Tela

    ''' <summary>The caption of the last modal window that Responde answered.</summary>
    Public Respondida As String

    Function Abre(Optional ByVal iniciaDriver As Boolean = True) As Form1
        Dim f As New Form1()
        f.Show()
        If iniciaDriver Then f.btnIniciaDriver.PerformClick()
        Return f
    End Function

    Sub Fecha(ByVal f As Form1)
        If f.vlib.DriverEnabled Then f.btnFinalizaDriver.PerformClick()
        f.Close()
        f.Dispose()
    End Sub

    ''' <summary>Raises a box's Click, which Mono's NumericUpDown doesn't raise on a mouse click.</summary>
    Sub ClicaCaixa(ByVal caixa As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(caixa, {EventArgs.Empty})
    End Sub

    Sub Espera(ByVal f As Form1, ByVal texto As String, Optional ByVal ms As Integer = 3000)
        Dim fim As Date = Now.AddMilliseconds(ms)
        Do Until f.memStatus.Text.Contains(texto) OrElse Now > fim
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Loop
        Assert.Contains(texto, f.memStatus.Text)
    End Sub

    Sub Aguarda(ByVal ms As Integer)
        Dim fim As Date = Now.AddMilliseconds(ms)
        Do While Now < fim
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Loop
    End Sub

    ''' <summary>Answers the next modal window (message box or file dialog) with its default button, until it closes.</summary>
    Sub Responde()
        Respondida = Nothing
        Dim t As New Timer With {.Interval = 300}
        AddHandler t.Tick, Sub()
                               Dim janela As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(j) j.Modal AndAlso j.Visible)
                               If janela IsNot Nothing Then
                                   Respondida = janela.Text
                                   janela.AcceptButton.PerformClick()
                               ElseIf Respondida IsNot Nothing Then
                                   t.Dispose()
                               End If
                           End Sub
        t.Start()
    End Sub

    Function ArquivoDeAudio(ByVal bytes As Integer) As String
        Dim arquivo As String = IO.Path.GetTempFileName()
        IO.File.WriteAllBytes(arquivo, New Byte(bytes - 1) {})
        Return arquivo
    End Function

End Module
