Imports System.Collections.Concurrent
Imports System.Threading

''' <summary>
''' Runs the tests' window code on one UI thread, answers the modal windows the code opens and
''' closes its message boxes, keeping their texts. The instruments are the simulator started by
''' tests/run.sh on QUAVOLIO_TTY and QUAVOLIO_IP.
''' </summary>
Public Module UI

    Public ReadOnly Porta As String = If(Environment.GetEnvironmentVariable("QUAVOLIO_TTY"), "/dev/ttyUSB0")
    Public ReadOnly IndirizzoIP As String = If(Environment.GetEnvironmentVariable("QUAVOLIO_IP"), "127.0.0.1")

    ''' <summary>Texts of the message boxes closed so far.</summary>
    Public ReadOnly Messaggi As New List(Of String)

    Private m_oCoda As New BlockingCollection(Of Action)
    Private m_objThread As Thread
    Private m_lstRisposte As New List(Of Func(Of Form, Boolean))
    Private m_tmrRisposte As System.Windows.Forms.Timer
    Private m_oErroreDialogo As Exception

    ''' <summary>Runs oAzione on the UI thread and waits for it; its exceptions reach the caller.</summary>
    Public Sub Esegui(ByVal oAzione As Action)
        If m_objThread Is Nothing Then
            m_objThread = New Thread(Sub()
                                         For Each a As Action In m_oCoda.GetConsumingEnumerable()
                                             a()
                                         Next
                                     End Sub)
            m_objThread.SetApartmentState(ApartmentState.STA)
            m_objThread.IsBackground = True
            m_objThread.Start()
        End If
        Dim oErrore As Exception = Nothing
        Dim oFatto As New ManualResetEventSlim()
        m_oCoda.Add(Sub()
                        Try
                            Messaggi.Clear()
                            m_lstRisposte.Clear()
                            If m_tmrRisposte Is Nothing Then
                                m_tmrRisposte = New System.Windows.Forms.Timer With {.Interval = 50}
                                AddHandler m_tmrRisposte.Tick, AddressOf Rispondi
                                m_tmrRisposte.Start()
                            End If
                            oAzione()
                        Catch ex As Exception
                            oErrore = ex
                        End Try
                        For Each frm As Form In Application.OpenForms.Cast(Of Form).ToList()
                            frm.Dispose()
                        Next
                        oFatto.Set()
                    End Sub)
        oFatto.Wait()
        If oErrore IsNot Nothing Then Throw New Exception(oErrore.ToString(), oErrore)
    End Sub

    ''' <summary>Keeps the UI alive until bCondizione holds, or fails after iSecondi.</summary>
    Public Sub Attendi(ByVal bCondizione As Func(Of Boolean), Optional ByVal iSecondi As Integer = 60)
        Dim dtFine As DateTime = Now.AddSeconds(iSecondi)
        Do Until bCondizione()
            If Now > dtFine Then Throw New TimeoutException("condizione non raggiunta")
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>When a T opens, runs oAzione on it; the answers run in the order they were given.</summary>
    Public Sub AlDialogo(Of T As Form)(ByVal oAzione As Action(Of T))
        m_lstRisposte.Add(Function(frm As Form)
                              If Not TypeOf frm Is T Then Return False
                              oAzione(DirectCast(frm, T))
                              Return True
                          End Function)
    End Sub

    Private Sub Rispondi(ByVal sender As Object, ByVal e As EventArgs)
        For Each frm As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not frm.Visible Then Continue For
            If frm.GetType().Name = "MessageBoxForm" Then
                Dim oTesto = frm.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                Messaggi.Add(If(oTesto Is Nothing, frm.Text, oTesto.GetValue(frm)))
                frm.DialogResult = DialogResult.OK
                Exit Sub
            End If
            If m_lstRisposte.Count > 0 AndAlso frm.Modal Then
                m_tmrRisposte.Stop()
                Dim oRisposta = m_lstRisposte(0)
                If oRisposta(frm) Then m_lstRisposte.RemoveAt(0)
                m_tmrRisposte.Start()
                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>
    ''' When a T shows and no message box is open, runs oAzione on it from the UI loop (so the message
    ''' boxes it opens get closed), then closes it if bChiudi. Disposing the timer cancels it; the first
    ''' failure is kept for ApriDialogo.
    ''' </summary>
    Public Function AllApertura(Of T As Form)(ByVal oAzione As Action(Of T), Optional ByVal bChiudi As Boolean = True) As System.Windows.Forms.Timer
        Dim tmr As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler tmr.Tick, Sub()
                                 Dim f As T = Application.OpenForms.OfType(Of T).FirstOrDefault(Function(x) x.Visible)
                                 If f Is Nothing OrElse Application.OpenForms.Cast(Of Form).Any(Function(x) x.GetType().Name = "MessageBoxForm" AndAlso x.Visible) Then Exit Sub
                                 tmr.Stop()
                                 Try
                                     oAzione(f)
                                 Catch ex As Exception
                                     If m_oErroreDialogo Is Nothing Then m_oErroreDialogo = ex
                                 End Try
                                 If bChiudi Then f.Close()
                             End Sub
        tmr.Start()
        Return tmr
    End Function

    ''' <summary>Clicks cmd; once the T it opens has loaded, runs oAzione on it and closes it. Messaggi starts empty.</summary>
    Public Sub ApriDialogo(Of T As Form)(ByVal cmd As Button, ByVal oAzione As Action(Of T))
        m_oErroreDialogo = Nothing
        Using tmr As System.Windows.Forms.Timer = AllApertura(oAzione)
            Messaggi.Clear()
            cmd.PerformClick()
        End Using
        If m_oErroreDialogo IsNot Nothing Then Throw New Exception(m_oErroreDialogo.ToString(), m_oErroreDialogo)
    End Sub

    ''' <summary>Gives frmAssegnaIP the Ethernet instrument's address, its first part in hex if bEsadecimale.</summary>
    Public Sub DaiIndirizzoIP(ByVal f As frmAssegnaIP, Optional ByVal bEsadecimale As Boolean = False)
        Dim sParti() As String = IndirizzoIP.Split("."c)
        f.txtIP1.Text = If(bEsadecimale, "0x" & CInt(sParti(0)).ToString("X"), sParti(0))
        f.txtIP2.Text = sParti(1)
        f.txtIP3.Text = sParti(2)
        f.txtIP4.Text = sParti(3)
        f.cmdAssegnaIP.PerformClick()
    End Sub

    ''' <summary>The program's text for a resource code.</summary>
    Public Function Testo(ByVal sCodice As String) As String
        Return Global.QUAVOLIO.My.Resources.ResourceManager.GetString(g_sLanguage & sCodice)
    End Function

    ''' <summary>The simulator's log lines from iDa on.</summary>
    Public Function Log(Optional ByVal iDa As Integer = 0) As String()
        Using oFile As New IO.FileStream("/tmp/quavolio-sim-" & IO.Path.GetFileName(Porta) & ".log", IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite), oLettore As New IO.StreamReader(oFile)
            Return oLettore.ReadToEnd().Split(New Char() {vbLf}, StringSplitOptions.RemoveEmptyEntries).Skip(iDa).ToArray()
        End Using
    End Function

    ''' <summary>Opens the main window as the program does and scans the addresses iDa..iA at 9600 None.</summary>
    Public Function FinestraPrincipale(Optional ByVal iDa As Integer = 0, Optional ByVal iA As Integer = 0) As frmMain
        Dim frm As New frmMain
        frm.Show()
        frm.cmbPorta.SelectedItem = Porta
        If iDa > 0 Then
            frm.nudIndirizzoDa.Value = iDa
            frm.nudIndirizzoA.Value = iA
            frm.cmdAvviaScansione.PerformClick()
            Attendi(Function() frm.cmdAvviaScansione.Enabled)
        End If
        Return frm
    End Function

    ''' <summary>Selects the grid row of the instrument at iIndirizzo, or at the given IP address.</summary>
    Public Sub SelezionaRiga(ByVal frm As frmMain, ByVal oChiave As Object)
        For Each oRiga As DataGridViewRow In frm.grdStrumenti.Rows
            If oRiga.Cells(frm.colIndirizzo.Index).Value.ToString() = oChiave.ToString() OrElse oRiga.Cells(frm.colIP.Index).Value = oChiave.ToString() Then
                frm.grdStrumenti.CurrentCell = oRiga.Cells(frm.colIndirizzo.Index)
                Exit Sub
            End If
        Next
        Throw New Exception("riga non trovata: " & oChiave.ToString())
    End Sub

End Module
