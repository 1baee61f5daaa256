Imports System.Collections.Concurrent
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' One window and one unit for all tests: every test body runs on one UI thread (the program
''' reaches its window as My.Forms.Form1, which is per thread), and a timer there answers the
''' program's modal boxes (MsgBox, MessageBox, InputBox) from a queue, as a user would.
''' </summary>
Module Finestra
    Public Const PortaUnita As String = "/dev/ttyUSB5"
    Public Const PortaMuta As String = "/dev/ttyUSB6"

    Public Messaggi As New List(Of String)
    Private ReadOnly risposte As New Queue(Of String)
    Private ReadOnly coda As New BlockingCollection(Of Action)
    Private filo As Thread
    Private WithEvents timerRisposte As Windows.Forms.Timer

    ''' <summary>Runs azione on the UI thread with the program's window shown.</summary>
    Public Sub SuFinestra(ByVal azione As Action(Of Form1))
        If filo Is Nothing Then
            filo = New Thread(Sub()
                                  For Each a As Action In coda.GetConsumingEnumerable()
                                      a()
                                  Next
                              End Sub)
            filo.IsBackground = True
            filo.Start()
        End If
        Dim errore As ExceptionDispatchInfo = Nothing
        Dim fatto As New ManualResetEventSlim()
        coda.Add(Sub()
                     Try
                         If timerRisposte Is Nothing Then
                             timerRisposte = New Windows.Forms.Timer With {.Interval = 100}
                             timerRisposte.Start()
                         End If
                         Dim f As Form1 = Anticollisione_Client.My.MyProject.Forms.Form1
                         If Not f.Visible Then f.Show()
                         ' Every test starts on the first tab, as a click on it would leave the others.
                         f.TabControl2.Focus()
                         f.TabControl2.SelectedTab = f.TabPage10
                         Application.DoEvents()
                         azione(f)
                         Application.DoEvents()
                     Catch ex As Exception
                         errore = ExceptionDispatchInfo.Capture(ex)
                     Finally
                         fatto.Set()
                     End Try
                 End Sub)
        fatto.Wait()
        If errore IsNot Nothing Then errore.Throw()
    End Sub

    ''' <summary>The answers to the next boxes, in order: a button's text, or text to type.</summary>
    Public Sub Rispondi(ByVal ParamArray testi() As String)
        Messaggi.Clear()
        risposte.Clear()
        For Each t In testi
            risposte.Enqueue(t)
        Next
    End Sub

    Private Sub timerRisposte_Tick(sender As Object, e As EventArgs) Handles timerRisposte.Tick
        For Each box As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If Not box.Modal OrElse Not box.Visible Then Continue For
            Dim testo = box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            Messaggi.Add(If(testo IsNot Nothing, testo.GetValue(box), box.Controls.OfType(Of Label)().First().Text))
            Dim risposta As String = If(risposte.Count > 0, risposte.Dequeue(), "OK")
            Dim bottoni = box.Controls.OfType(Of Button)()
            Dim bottone As Button = bottoni.FirstOrDefault(Function(b) b.Text = risposta)
            ' A box with neither that button nor a text field gets its last button (Cancel, No), so
            ' an unexpected box ends the job instead of stopping the run.
            If bottone Is Nothing AndAlso Not box.Controls.OfType(Of TextBox)().Any() Then bottone = bottoni.Last()
            If bottone Is Nothing Then
                box.Controls.OfType(Of TextBox)().First().Text = risposta
                bottone = bottoni.First(Function(b) b.Text = "OK")
            End If
            bottone.PerformClick()
        Next
    End Sub

    ''' <summary>Pumps the window's messages until condizione holds or secondi pass.</summary>
    Public Function Attendi(ByVal condizione As Func(Of Boolean), Optional ByVal secondi As Integer = 5) As Boolean
        Dim fine As Date = Now.AddSeconds(secondi)
        While Not condizione() AndAlso Now < fine
            Application.DoEvents()
            Thread.Sleep(20)
        End While
        Return condizione()
    End Function

    ''' <summary>Sends a command to the stand-in through the program's own link.</summary>
    Public Function Unita(ByVal comando As String, ByVal par1 As Object, Optional ByVal par2 As Object = "") As String
        Return Form1.AT.RDW_Command(comando, par1, par2, False, False, "", 3000, -1)
    End Function

    ''' <summary>Connects the window to the unit's stand-in, as BtnConnetti does.</summary>
    Public Sub Connetti(ByVal f As Form1)
        If f.bConnected Then Return
        f.ComboBoxComPort.SelectedItem = PortaUnita
        f.BtnConnetti.PerformClick()
    End Sub
End Module
