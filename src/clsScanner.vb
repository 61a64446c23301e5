' Scans one serial port for Modbus instruments on a background thread, trying every combination of
' baud rate, parity and address from the lists passed to the constructor. COMMStart sets the run
' flag and starts the thread. COMMStop clears the flag, and each loop level checks it before its
' next step. A new port handler is opened for each baud/parity pair. Each address is then asked
' for an input register, a discrete input and a block of holding registers, and each responder is
' sent to the parent form's grid.
Imports System.IO.Ports
Imports System.Threading

Public Class clsScanner
    Private m_objParent As frmMain                          'handle al padre
    Private m_objCOMHandler As clsCOMHandler               'Handle di ciclo di comunicazione verso lo strumento da interrogare

    Private m_sSerialName As String                         'Nome della COM verso cui avviene la comunicazione
    Private m_iTimeoutMSEC As Integer                       'Timeout preimpostato read/write

    Private m_objCommThread As Thread                       'Thread di comunicazione
    ''' <summary>
    ''' Polled at the top of every loop in DoCommunication; once False, the scan stops at the next
    ''' check and still closes the port and calls EndScan.
    ''' </summary>
    Private m_bRunMyThread As Boolean = False
    Private m_lstScanBaud As List(Of Integer)
    Private m_lstScanParity As List(Of Parity)
    Private m_lstScanAddress As List(Of Int16)

    ReadOnly Property AssociatedCOM() As String
        Get
            Return m_sSerialName
        End Get
    End Property

    Public Sub New(ByRef objParent As frmMain, ByVal sCOMName As String, ByVal iTimeOutMSEC As Integer, ByRef lstScanBaud As List(Of Integer), ByRef lstScanParity As List(Of Parity), ByRef lstScanAddress As List(Of Int16))
        m_objParent = objParent
        ' The thread is created once per instance, and a Thread can only be started once, so
        ' COMMStart works only once per scanner. Being a background thread, it does not keep the
        ' process alive.
        m_objCommThread = New Thread(AddressOf Me.DoCommunication)
        m_objCommThread.IsBackground = True

        m_lstScanBaud = lstScanBaud
        m_lstScanParity = lstScanParity
        m_lstScanAddress = lstScanAddress

        m_sSerialName = sCOMName
        m_iTimeoutMSEC = iTimeOutMSEC

    End Sub

    Public Sub COMMStart()
        m_bRunMyThread = True                      'Inizializzo variabile booleana con cui, se diventa "false", chiudo il thread

        m_objCommThread.Start()                    'Lancio il thread
    End Sub

    Public Sub COMMStop()
        m_bRunMyThread = False
    End Sub

    Private Sub DoCommunication()
        Dim iValue As Integer = 0
        Dim iHWCode As Int16 = 0
        Dim iFWCode As Int16 = 0
        Dim bStatus As Boolean
        Dim oTag As Object = Nothing
        Dim sTag As String = Nothing

        For Each b As Integer In m_lstScanBaud
            If Not m_bRunMyThread Then
                Exit For
            End If

            m_objParent.ScanSearchUpdateBaud(b)

            For Each p As Parity In m_lstScanParity
                If Not m_bRunMyThread Then
                    Exit For
                End If

                m_objParent.ScanSearchUpdateParity(p.ToString)
                ' A new handler is built for each baud/parity pair. If OpenPort fails, the message
                ' reports the settings with fixed 8 data bits and 1 stop bit, and the address loop
                ' still runs on this handler.
                m_objCOMHandler = New clsCOMHandler(m_sSerialName, b, p, False, m_iTimeoutMSEC, Nothing)
                Try
                    m_objCOMHandler.OpenPort()
                Catch ex As Exception
                    MsgBox(My.Resources.ResourceManager.GetString(g_sLanguage & "0097") & " (" & b & "," & p.ToString & ",8,1)", vbCritical, My.Resources.ResourceManager.GetString(g_sLanguage & "0017"))
                End Try


                For Each a As Int16 In m_lstScanAddress
                    If Not m_bRunMyThread Then
                        Exit For
                    End If

                    m_objParent.ScanSearchUpdateAddress(a)

                    ' Only an address whose input-register read returns 0 counts as a responder
                    ' and reaches the grid.
                    If m_objCOMHandler.EseguiRichiesta(iValue,
                                        a,
                                        1,
                                        tagTipoRegistroModbus.UNSIGNED_INPUT_REGISTER) = 0 Then

                        ' Low byte is the hardware code and high byte the firmware code; for
                        ' example &H0312 gives hardware &H12 (18) and firmware &H03.
                        iHWCode = iValue And &HFF
                        iFWCode = (iValue And &HFF00) >> 8

                        bStatus = False

                        If m_objCOMHandler.EseguiRichiesta(iValue,
                                                a,
                                                1,
                                                tagTipoRegistroModbus.DISCRETE_INPUT) = 0 Then
                            ' Any nonzero discrete input means status True; if this request fails,
                            ' status stays False.
                            If iValue = 0 Then bStatus = False Else bStatus = True
                        End If

                        ' Reads 8 holding registers starting at 121 and converts them to the tag
                        ' text.
                        If m_objCOMHandler.EseguiRichiestaMultipla(oTag, a, 121, 8, tagTipoRegistroModbus.UNSIGNED_HOLDING_REGISTER) = 0 Then
                            sTag = TagFromHex(oTag)
                        Else
                            ' Empty on failure so the previous address's tag is not reused.
                            sTag = ""
                        End If

                        m_objParent.GrdStrumentiUpdate(a,
                                                        sTag,
                                                        HWCodeToString(iHWCode), FormatFWCode(iFWCode),
                                                        b, p.ToString, bStatus, Nothing, Nothing, iHWCode)

                    End If

                    ' The progress bar advances once per address tried, whether or not it
                    ' answered.
                    m_objParent.UpdateBarSearch()

                Next
                '***************************Chiudo solo quando finisco di fare la cerca******************************
                m_objCOMHandler.ClosePort()
                m_objCOMHandler.Dispose()
                '****************************************************************************************************
            Next
        Next
        '***************************Chiudo solo quando finisco di fare la cerca******************************
        If m_objCOMHandler IsNot Nothing Then
            m_objCOMHandler.ClosePort()
            m_objCOMHandler.Dispose()
        End If
        '****************************************************************************************************
        m_objParent.EndScan()


    End Sub
End Class
