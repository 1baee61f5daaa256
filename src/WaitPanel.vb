Module WaitPanel

    ''' <summary>
    ''' Mostra PanelPWP davanti alla finestra con il messaggio. Ogni barra mostra il suo valore sul
    ''' suo massimo in scala 0..100 ed è nascosta quando il valore è -1.
    ''' </summary>
    Public Sub showWait(ByVal messaggio As String, ByVal totale As Integer, ByVal totaleMax As Integer, Optional ByVal corrente As Integer = -1, Optional ByVal correnteMax As Integer = -1, Optional ByVal mostraStop As Boolean = False)
        With My.Forms.Form1
            .LabelPWP_msg.Text = messaggio
            impostaBarra(.ProgressBarPWP_total, totale, totaleMax)
            impostaBarra(.ProgressBarPWP_current, corrente, correnteMax)
            .ButtonPWP_stop.Visible = mostraStop
            .PanelPWP.Visible = True
            .PanelPWP.BringToFront()
            ' Chi chiama tiene occupato il thread della UI: il pannello va disegnato subito.
            .PanelPWP.Refresh()
        End With
    End Sub

    Private Sub impostaBarra(ByVal barra As ProgressBar, ByVal valore As Integer, ByVal massimo As Integer)
        barra.Visible = valore <> -1
        If barra.Visible Then barra.Value = Math.Min(100, valore * 100 \ Math.Max(massimo, 1))
    End Sub

    Public Sub disposeWait(Optional ByVal abilita As Boolean = True)
        My.Forms.Form1.PanelPWP.Visible = False
        My.Forms.Form1.enableMe(abilita)
    End Sub

End Module
