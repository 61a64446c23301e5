' Designer-generated partial form holding one instrument's settings: a serial port handler and a
' Modbus TCP master, the IP, port, number, baud, parity and version values for those links, the
' instrument type, and three byte addresses.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmConfigStrumento
    Inherits System.Windows.Forms.Form

#Region "Private Members"

    Private m_oConverter As modGlobal.DataUnionCLike

    Private m_objCOMPort As clsCOMHandler

    ' **************** MODBUS TCP/IP *************************
    Private m_objModbusTCPMaster As QUAVOLIO.ModbusTCPLib.Master

    Private _InstrumentIP As String

    Private _InstrumentPort As String

    Private _InstrumentNumber As Short

    Private _InstrumentBaud As Integer

    ''' <summary>
    ''' Typed as the System.IO.Ports parity enum, so it holds only a defined parity setting.
    ''' </summary>
    Private _InstrumentParity As System.IO.Ports.Parity

    Private _InstrumentVersion As Short


    Private m_oInstrumentType As modGlobal.tagHWCODE_EpikInstrument


    Private m_btIIRAddress As Byte
    Private m_btAnInputTypeAddress As Byte
    Private m_btBoardTempAddress As Byte

#End Region

    Private components As System.ComponentModel.IContainer



End Class
