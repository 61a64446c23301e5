' Shared definitions and helpers for a program that reads and writes instrument registers through
' clsCOMHandler and shows the results on WinForms controls. Enums describe instrument hardware
' codes, Modbus register kinds and serial parity, and a byte-overlay structure splits 32-bit
' values into bytes. Culture-tolerant conversion and hex-formatting functions turn raw values into
' text and back. Query functions search the global g_dictTipoIngressoConvertitore, which must be
' filled before they can return anything. Retry wrappers call clsCOMHandler reads and writes up to
' three times, and g_sLanguage prefixes the resource keys used for status-label text.
Imports System.Runtime.InteropServices
Imports System.Data.OleDb

Public Module modGlobal

    Public Const c_AVAILABLE_GRAPH_CURVES As Byte = 8

    ''' <summary>
    ''' Members have no explicit values, so they number 0, 1 and 2 in declaration order, and
    ''' reordering them changes any stored or transmitted number.
    ''' </summary>
    Public Enum tagTipoComandoBM
        BLACK_MAGIC_DISCOVERY
        BLACK_MAGIC_GET_ADDRESS
        BLACK_MAGIC_SET_ADDRESS
    End Enum

    ''' <summary>
    ''' Every field starts at a fixed byte offset, so writing one field and reading another
    ''' reinterprets the same memory. For example, storing a Single's bits and reading IntegerValue
    ''' gives its raw 32-bit pattern without any numeric conversion.
    ''' </summary>
    <StructLayout(LayoutKind.Explicit)> _
    Public Structure DataUnionCLike
        <FieldOffset(0)> _
         Public SingleValue As Single
        ''' <summary>
        ''' LongValue is 8 bytes wide, so it covers the four shared bytes and four more that no
        ''' other field reaches; writing SingleValue or IntegerValue leaves those upper four bytes
        ''' as they were.
        ''' </summary>
        <FieldOffset(0)> _
         Public LongValue As Long
        <FieldOffset(0)> _
         Public IntegerValue As Integer
        ''' <summary>
        ''' The byte names run opposite to their offsets. On a little-endian machine, IntegerValue =
        ''' &amp;H11223344 gives ByteValue3 = &amp;H44 (offset 0, low byte) and ByteValue0 =
        ''' &amp;H11 (offset 3, high byte).
        ''' </summary>
        <FieldOffset(0)> _
         Public ByteValue3 As Byte
        <FieldOffset(1)> _
         Public ByteValue2 As Byte
        <FieldOffset(2)> _
         Public ByteValue1 As Byte
        <FieldOffset(3)> _
         Public ByteValue0 As Byte
    End Structure

#Region "DEFINIZIONI STRUTTURE VARIABILI"
    Public Enum tagGiuntoFreddo
        NESSUNA_COMPENSAZIONE = 0
        COMPENSAZIONE_GIUNTO = 1
        RESISTENZA_2_FILI = 2
    End Enum

    ''' <summary>
    ''' What an input type of a converter is: a reading row (RIC_AI), a selectable input type
    ''' (RIC_LINEARIZED_VALUE), or both (None).
    ''' </summary>
    Public Enum tagHWCODE_IN8
        RIC_AI = 0
        RIC_LINEARIZED_VALUE = 1
        None = 2
    End Enum

    ''' <summary>
    ''' Keys of the three EK_FREQ entries in g_dictTipoIngressoConvertitore.
    ''' </summary>
    Public Enum tagFreqAssignOutputInput
        DOUT_1_GATE = 0
        DOUT_2_FREQ = 1
        DOUT_3_PROC = 2
    End Enum

    Public Enum tagFronteDigitale
        SALITA
        DISCESA
    End Enum

    ''' <summary>
    ''' These values are passed through EseguiRichiestaUniversale and EseguiScritturaUniversale to
    ''' clsCOMHandler to choose how a register is read or written. Members are numbered implicitly
    ''' from 0 to 10, so inserting one in the middle renumbers every later member.
    ''' </summary>
    Public Enum tagTipoRegistroModbus
        COIL
        UNSIGNED_HOLDING_REGISTER
        SIGNED_INPUT_REGISTER
        UNSIGNED_INPUT_REGISTER
        DISCRETE_INPUT
        FLOAT_INPUT_REGISTER
        DOUBLE_HOLDING_REGISTER_12
        DOUBLE_HOLDING_REGISTER_21
        FLOAT_HOLDING_REGISTER
        SIGNED_HOLDING_REGISTER
        SIGNED_DOUBLE_INPUT_REGISTER
    End Enum

#End Region

    ''' <summary>
    ''' Codes carry explicit values with gaps between groups, and some are written in hex;
    ''' declaration order does not matter, as with EI4T_ISO_SLIM = 135 placed before 132. A variable
    ''' of this type can still hold an undeclared number, which HWCodeToString reports as "Unknown".
    ''' </summary>
    Public Enum tagHWCODE_EpikInstrument
        HWCODE_EK2U = 1
        HWCODE_EK2U_NDP = 2
        HWCODE_EK1U_LP = 3
        HWCODE_EK1U_LP_NDP = 4
        HWCODE_EK2U_AC = 5
        HWCODE_EK2U_AC_NDP = 6
        HWCODE_EK_OMNI = 7

        HWCODE_EK1R = 8
        HWCODE_EK1T = 9
        HWCODE_EK1A = 10
        HWCODE_EK2R = 11
        HWCODE_EK2T = 12
        HWCODE_EK2A = 13

        HWCODE_EKD_R = 14
        HWCODE_EKD_T = 15
        HWCODE_EKD_A = 16

        HWCODE_EK_LOAD = 17
        HWCODE_EK_FREQ = 18
        HWCODE_EK_IMP = 19
        HWCODE_EK_TA = 20
        HWCODE_EK_TV = 21
        HWCODE_EK_MATH_A = 22
        HWCODE_EK_MATH_T = 23

        HWCODE_EK1ISO_LP = 24
        HWCODE_EK2ISO_LP = 25
        HWCODE_EK4ISO_LP = 26

        HWCODE_EKU_SLIM = 32
        HWCODE_EKR_SLIM = 33
        HWCODE_EKT_SLIM = 34
        HWCODE_EKA_SLIM = 35

        HWCODE_EK1_SLIM = 36
        HWCODE_EK2_SLIM = 37
        HWCODE_EK1_SLIM_LP = 38
        HWCODE_EK2_SLIM_LP = 39

        HWCODE_EKDR_SLIM = 40
        HWCODE_EKDT_SLIM = 41
        HWCODE_EKDA_SLIM = 42

        HWCODE_EK1NR_LP_SLIM = 43
        HWCODE_EK1NR_SLIM = 44

        HWCODE_EK_D_TRIP4 = 48
        HWCODE_EK_D_TRIP2 = 49
        HWCODE_EK_U_TRIP4 = 50
        HWCODE_EK_U_TRIP2 = 51

        HWCODE_EK_VI_TRIP = 52

        HWCODE_EMD = 64
        HWCODE_EK_DISP_4 = 65
        HWCODE_EK_DISP_2 = 66
        HWCODE_EK_TOT = 67
        HWCODE_EK_DISP_LP = 68

        HWCODE_ET = 80
        HWCODE_ET_ISO = 81
        HWCODE_ETM = 82
        HWCODE_ET_OEM = 83
        HWCODE_ET_OEM_ISO = 84

        HWCODE_EK_LOGGER = 96
        HWCODE_EK_VPLC = 97
        HWCODE_EK_VPLC_IO = 98
        HWCODE_EK_VPLC_TOUCH = 99

        HWCODE_EWB2 = 116
        HWCODE_EB_MBTCP = 118
        HWCODE_EWB_NR = 119

        'Non standard Epik hw codes
        HWCODE_EI4A_SLIM_V = 128
        HWCODE_EI4A_SLIM_A = 129
        HWCODE_EI4R_SLIM = 130
        HWCODE_EI4T_SLIM = 131
        HWCODE_EI4T_ISO_SLIM = 135
        HWCODE_EI4I4O_SLIM = 132
        HWCODE_EI8I_SLIM = 133
        HWCODE_EI8O_SLIM = 134

        HWCODE_EI2AI2AO = &H90
        HWCODE_EI4_UNI = &H91
        HWCODE_EI8_UNI = &H92
        HWCODE_EI4I4O_MIX = &H93

        HWCODE_EI8A_V = &H94
        HWCODE_EI8A_I = &H95
        HWCODE_EI8R = &H96
        HWCODE_EI8T = &H97
        HWCODE_EI8I8O = &H98
        HWCODE_EI16I = &H99
        HWCODE_EI8RLY = &H9A
        HWCODE_EI16O = &H9B

        HWCODE_EI8A_V_ETH = &HA0
        HWCODE_EI8A_I_ETH = &HA1
        HWCODE_EI8R_ETH = &HA2
        HWCODE_EI8T_ETH = &HA3
        HWCODE_EI8I8O_ETH = &HA4
        HWCODE_EI16I_ETH = &HA5
        HWCODE_EI8RLY_ETH = &HA6
        HWCODE_EI16O_ETH = &HA7

        HWCODE_METERLOG = 176
        HWCODE_METERLOG_LCD = 177
        HWCODE_M_POWER = 178

        HWCODE_ETC_50_I = &HC0
        HWCODE_ETC_50_V_485 = &HC1

        HWCODE_BM5OEM = &HFA
        HWCODE_BM5AF = &HFB
        HWCODE_BM5COM = &HFC
        HWCODE_BM5AFCOM = &HFD

        HWCODE_ADV222 = &HD0
    End Enum

    ''' <summary>
    ''' These are module-level, so one connection, one command and one reader are shared by every
    ''' caller of the module rather than created per call.
    ''' </summary>
    Public g_objConn As OleDbConnection
    Public g_objCommand As OleDbCommand
    Public g_objReader As OleDbDataReader

    ''' <summary>
    ''' Turns the five standard Parity members into their names, which StringToIOParity accepts
    ''' back, so the two functions round-trip for those five values.
    ''' </summary>
    Public Function IOParityToString(ByVal oParity As System.IO.Ports.Parity) As String
        Select Case oParity
            Case System.IO.Ports.Parity.[None]
                Return "None"
            Case System.IO.Ports.Parity.Odd
                Return "Odd"
            Case System.IO.Ports.Parity.Even
                Return "Even"
            Case System.IO.Ports.Parity.Mark
                Return "Mark"
            Case System.IO.Ports.Parity.Space
                Return "Space"
            Case Else
                Return 0
        End Select
    End Function

    ''' <summary>
    ''' Matching is exact and case-sensitive, so "odd" or any unrecognised text falls to Case Else
    ''' and yields Parity.None rather than an error.
    ''' </summary>
    Public Function StringToIOParity(ByVal sParityAsString As String) As System.IO.Ports.Parity
        Select Case sParityAsString
            Case "None"
                Return System.IO.Ports.Parity.None
            Case "Odd"
                Return System.IO.Ports.Parity.Odd
            Case "Even"
                Return System.IO.Ports.Parity.Even
            Case "Mark"
                Return System.IO.Ports.Parity.Mark
            Case "Space"
                Return System.IO.Ports.Parity.Space
            Case Else
                Return System.IO.Ports.Parity.None
        End Select
    End Function

    ''' <summary>
    ''' Pads to at least two hex digits for byte-sized values: 10 gives "0A" and 200 gives "C8".
    ''' Values of 256 and above come back with as many digits as Hex produces.
    ''' </summary>
    Public Function EmaHex(ByVal iValue As Integer) As String
        If (iValue < 16) Then
            Return "0" & Hex(iValue)
        Else
            Return Hex(iValue)
        End If
    End Function

    ''' <summary>
    ''' Takes an untyped value, checks it with IsNumeric, then relies on implicit conversion to
    ''' Integer, which rounds fractions to the nearest whole number with halves going to the even
    ''' one ("2.5" gives 2, "3.5" gives 4). Non-numeric input gives 0, and so does a numeric value
    ''' too large for Integer, because the overflow is caught.
    ''' </summary>
    Public Function EmaCInt(ByVal oValue) As Integer
        Try
            If (IsNumeric(oValue)) Then
                Return (oValue)
            Else
                Return (0)
            End If
        Catch ex As Exception
            Return (0)
        End Try
    End Function

    ''' <summary>
    ''' IsNumeric is checked before the separator swap, and anything that is not numeric or fails to
    ''' convert returns 0, so callers cannot tell a real zero from bad input.
    ''' </summary>
    Public Function EmaCDbl(ByVal oValue) As Double
        Try
            If (IsNumeric(oValue)) Then
                ' The dot is turned into the current culture's decimal separator before the
                ' implicit conversion to Double, which then follows that culture's parsing.
                Return (Replace(oValue, ".", Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator))
            Else
                Return (0)
            End If
        Catch ex As Exception
            Return (0)
        End Try
    End Function

    ''' <summary>
    ''' Treats the code as hundredths: 105 becomes 1.05 and displays as "1.05", and 120 becomes 1.2
    ''' and displays as "1.2" with no trailing zero. Replacing the comma makes the text use a dot
    ''' even where the current culture would format the Double with a comma.
    ''' </summary>
    Public Function FormatFWCode(ByVal iFWCode As Short) As String
        Return Replace(iFWCode / 100, ",", ".")
    End Function

    ''' <summary>
    ''' Maps each declared hardware code to display text, which does not always follow the enum
    ''' name. For example, value 11 (HWCODE_EK2R) gives "TSE-RT2" and value 32 (HWCODE_EKU_SLIM)
    ''' gives "TSE-UN-LP".
    ''' </summary>
    Public Function HWCodeToString(ByVal oCode As tagHWCODE_EpikInstrument) As String
        Select Case oCode
            Case tagHWCODE_EpikInstrument.HWCODE_EK2U
                Return "TSE-UND"
            Case tagHWCODE_EpikInstrument.HWCODE_EK2U_NDP
                Return "EK2U NDP"
            Case tagHWCODE_EpikInstrument.HWCODE_EK1U_LP
                Return "EK1U LP"
            Case tagHWCODE_EpikInstrument.HWCODE_EK1U_LP_NDP
                Return "EK1U LP NDP"
            Case tagHWCODE_EpikInstrument.HWCODE_EK2U_AC
                Return "TSE-UND-AC"
            Case tagHWCODE_EpikInstrument.HWCODE_EK2U_AC_NDP
                Return "EK2U AC NDP"
            Case tagHWCODE_EpikInstrument.HWCODE_EK_OMNI
                Return "EK OMNI"

            Case tagHWCODE_EpikInstrument.HWCODE_EK1R
                Return "EK 1R"
            Case tagHWCODE_EpikInstrument.HWCODE_EK1T
                Return "EK 1T"
            Case tagHWCODE_EpikInstrument.HWCODE_EK1A
                Return "EK 1A"
            Case tagHWCODE_EpikInstrument.HWCODE_EK2R
                Return "TSE-RT2"
            Case tagHWCODE_EpikInstrument.HWCODE_EK2T
                Return "TSE-TC2"
            Case tagHWCODE_EpikInstrument.HWCODE_EK2A
                Return "TSE-VI2"
            Case tagHWCODE_EpikInstrument.HWCODE_EKD_R
                Return "TSE-RTD"
            Case tagHWCODE_EpikInstrument.HWCODE_EKD_T
                Return "TSE-TCD"
            Case tagHWCODE_EpikInstrument.HWCODE_EKD_A
                Return "TSE-VID"

            Case tagHWCODE_EpikInstrument.HWCODE_EK_LOAD
                Return "EK LOAD"
            Case tagHWCODE_EpikInstrument.HWCODE_EK_FREQ
                Return "EK FREQ"
            Case tagHWCODE_EpikInstrument.HWCODE_EK_IMP
                Return "EK IMP"
            Case tagHWCODE_EpikInstrument.HWCODE_EK_TA
                Return "EK TA"
            Case tagHWCODE_EpikInstrument.HWCODE_EK_TV
                Return "EK TV"
            Case tagHWCODE_EpikInstrument.HWCODE_EK_MATH_A
                Return "EK MATH A"
            Case tagHWCODE_EpikInstrument.HWCODE_EK_MATH_T
                Return "EK MATH T"

            Case tagHWCODE_EpikInstrument.HWCODE_EK1ISO_LP
                Return "EK 1ISO LP"
            Case tagHWCODE_EpikInstrument.HWCODE_EK2ISO_LP
                Return "EK 2ISO LP"
            Case tagHWCODE_EpikInstrument.HWCODE_EK4ISO_LP
                Return "EK 4ISO LP"

            Case tagHWCODE_EpikInstrument.HWCODE_EKU_SLIM
                Return "TSE-UN-LP"
            Case tagHWCODE_EpikInstrument.HWCODE_EKR_SLIM
                Return "TSE-RT"
            Case tagHWCODE_EpikInstrument.HWCODE_EKT_SLIM
                Return "TSE-TC"
            Case tagHWCODE_EpikInstrument.HWCODE_EKA_SLIM
                Return "TSE-VI"
            Case tagHWCODE_EpikInstrument.HWCODE_EK1_SLIM
                Return "EK1 SLIM"
            Case tagHWCODE_EpikInstrument.HWCODE_EK2_SLIM
                Return "EK2 SLIM"
            Case tagHWCODE_EpikInstrument.HWCODE_EK1_SLIM_LP
                Return "EK1 SLIM LP"
            Case tagHWCODE_EpikInstrument.HWCODE_EK2_SLIM_LP
                Return "EK2 SLIM LP"
            Case tagHWCODE_EpikInstrument.HWCODE_EKDR_SLIM
                Return "EKDR SLIM"
            Case tagHWCODE_EpikInstrument.HWCODE_EKDT_SLIM
                Return "EKDT SLIM"
            Case tagHWCODE_EpikInstrument.HWCODE_EKDA_SLIM
                Return "EKDA SLIM"

            Case tagHWCODE_EpikInstrument.HWCODE_EK1NR_LP_SLIM
                Return "TSE-URT LP"
            Case tagHWCODE_EpikInstrument.HWCODE_EK1NR_SLIM
                Return "TSE-URT"

            Case tagHWCODE_EpikInstrument.HWCODE_EK_D_TRIP4
                Return "EK D TRIP4"
            Case tagHWCODE_EpikInstrument.HWCODE_EK_D_TRIP2
                Return "EK D TRIP2"
            Case tagHWCODE_EpikInstrument.HWCODE_EK_U_TRIP4
                Return "EK U TRIP4"
            Case tagHWCODE_EpikInstrument.HWCODE_EK_U_TRIP2
                Return "EK U TRIP2"
            Case tagHWCODE_EpikInstrument.HWCODE_EK_VI_TRIP
                Return "EK VI TRIP"

            Case tagHWCODE_EpikInstrument.HWCODE_EMD
                Return "EMD"

            Case tagHWCODE_EpikInstrument.HWCODE_EK_DISP_4
                Return "EK DISP 4"
            Case tagHWCODE_EpikInstrument.HWCODE_EK_DISP_2
                Return "EK DISP 2"
            Case tagHWCODE_EpikInstrument.HWCODE_EK_TOT
                Return "EK TOT"
            Case tagHWCODE_EpikInstrument.HWCODE_EK_DISP_LP
                Return "EK DISP LP"

            Case tagHWCODE_EpikInstrument.HWCODE_ET
                Return "ET"
            Case tagHWCODE_EpikInstrument.HWCODE_ET_ISO
                Return "ET ISO"
            Case tagHWCODE_EpikInstrument.HWCODE_ETM
                Return "ETM"
            Case tagHWCODE_EpikInstrument.HWCODE_ET_OEM
                Return "ET OEM"
            Case tagHWCODE_EpikInstrument.HWCODE_ET_OEM_ISO
                Return "ET OEM ISO"

            Case tagHWCODE_EpikInstrument.HWCODE_EK_LOGGER
                Return "EK LOGGER"
            Case tagHWCODE_EpikInstrument.HWCODE_EK_VPLC
                Return "EK VPLC"
            Case tagHWCODE_EpikInstrument.HWCODE_EK_VPLC_IO
                Return "EK VPLC IO"
            Case tagHWCODE_EpikInstrument.HWCODE_EK_VPLC_TOUCH
                Return "EK VPLC TOUCH"

            Case tagHWCODE_EpikInstrument.HWCODE_EWB2
                Return "EWB2"
            Case tagHWCODE_EpikInstrument.HWCODE_EB_MBTCP
                Return "EB MBTCP"
            Case tagHWCODE_EpikInstrument.HWCODE_EWB_NR
                Return "EWB NR"

            Case tagHWCODE_EpikInstrument.HWCODE_EI4A_SLIM_V
                Return "EI4A-V SLIM"
            Case tagHWCODE_EpikInstrument.HWCODE_EI4A_SLIM_A
                Return "EI4A-I SLIM"
            Case tagHWCODE_EpikInstrument.HWCODE_EI4R_SLIM
                Return "EI4R SLIM"
            Case tagHWCODE_EpikInstrument.HWCODE_EI4T_SLIM
                Return "EI4T SLIM"
            Case tagHWCODE_EpikInstrument.HWCODE_EI4T_ISO_SLIM
                Return "EI4T-ISO SLIM"
            Case tagHWCODE_EpikInstrument.HWCODE_EI4I4O_SLIM
                Return "EI4I4O SLIM"
            Case tagHWCODE_EpikInstrument.HWCODE_EI8I_SLIM
                Return "EI8I SLIM"
            Case tagHWCODE_EpikInstrument.HWCODE_EI8O_SLIM
                Return "EI8O SLIM"

            Case tagHWCODE_EpikInstrument.HWCODE_EI2AI2AO
                Return "EI2AI2AO"

            Case tagHWCODE_EpikInstrument.HWCODE_EI4_UNI
                Return "EI4 UNI"
            Case tagHWCODE_EpikInstrument.HWCODE_EI8_UNI
                Return "EI8 UNI"
            Case tagHWCODE_EpikInstrument.HWCODE_EI4I4O_MIX
                Return "EI4I4O MIX"

            Case tagHWCODE_EpikInstrument.HWCODE_EI8A_V
                Return "EI8A-V"
            Case tagHWCODE_EpikInstrument.HWCODE_EI8A_I
                Return "EI8A-I"
            Case tagHWCODE_EpikInstrument.HWCODE_EI8R
                Return "EI8R"
            Case tagHWCODE_EpikInstrument.HWCODE_EI8T
                Return "EI8T"
            Case tagHWCODE_EpikInstrument.HWCODE_EI8I8O
                Return "EI8I8O"
            Case tagHWCODE_EpikInstrument.HWCODE_EI16I
                Return "EI16I"
            Case tagHWCODE_EpikInstrument.HWCODE_EI8RLY
                Return "EI8RLY"
            Case tagHWCODE_EpikInstrument.HWCODE_EI16O
                Return "EI16O"

            Case tagHWCODE_EpikInstrument.HWCODE_EI8A_V_ETH
                Return "EI8A-V ETH"
            Case tagHWCODE_EpikInstrument.HWCODE_EI8A_I_ETH
                Return "EI8A-I ETH"
            Case tagHWCODE_EpikInstrument.HWCODE_EI8R_ETH
                Return "EI8R ETH"
            Case tagHWCODE_EpikInstrument.HWCODE_EI8T_ETH
                Return "EI8T ETH"
            Case tagHWCODE_EpikInstrument.HWCODE_EI8I8O_ETH
                Return "EI8I8O ETH"
            Case tagHWCODE_EpikInstrument.HWCODE_EI16I_ETH
                Return "EI16I ETH"
            Case tagHWCODE_EpikInstrument.HWCODE_EI8RLY_ETH
                Return "EI8RLY ETH"
            Case tagHWCODE_EpikInstrument.HWCODE_EI16O_ETH
                Return "EI16O ETH"

            Case tagHWCODE_EpikInstrument.HWCODE_METERLOG
                Return "METERLOG"
            Case tagHWCODE_EpikInstrument.HWCODE_METERLOG_LCD
                Return "METERLOG LCD"
            Case tagHWCODE_EpikInstrument.HWCODE_M_POWER
                Return "M POWER"

            Case tagHWCODE_EpikInstrument.HWCODE_ETC_50_I
                Return "ETC 50 I"
            Case tagHWCODE_EpikInstrument.HWCODE_ETC_50_V_485
                Return "ETC 50 V 485"

            Case tagHWCODE_EpikInstrument.HWCODE_BM5OEM
                Return "BM5 OEM"
            Case tagHWCODE_EpikInstrument.HWCODE_BM5AF
                Return "BM5 AF"
            Case tagHWCODE_EpikInstrument.HWCODE_BM5COM
                Return "BM5 COM"
            Case tagHWCODE_EpikInstrument.HWCODE_BM5AFCOM
                Return "BM5 AF COM"
            Case tagHWCODE_EpikInstrument.HWCODE_ADV222
                Return "ADV222"

            ' Reached for any number the enum type holds that has no Case above, so callers always
            ' get a non-empty string.
            Case Else
                Return "Unknown"
        End Select
    End Function

    ''' <summary>
    ''' The bInCorso flag takes precedence over bRes. When it is True, the label shows the
    ''' in-progress text on yellow and the sub returns before bRes is looked at. Otherwise bRes
    ''' chooses "OK" on lime or the localized failure text on red.
    ''' </summary>
    Public Sub ChangeStatusLabel(ByVal bRes As Boolean, ByRef lblObj As Label, Optional ByVal bInCorso As Boolean = False)
        'Se devo settarlo in corso, mi regolo di conseguenza e LO FACCIO COSI' PASSANDOGLI TRUE
        'Esco dalla procedura subito dopo aver fatto ciò

        If (bInCorso) Then
            ' The resource key is the language prefix followed by a four-digit number; with the
            ' default g_sLanguage this looks up "ITA0143", so each supported prefix needs its own
            ' entry.
            lblObj.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0143")
            lblObj.BackColor = Color.Yellow
            ' Refresh repaints at once, so the yellow state becomes visible even if the caller
            ' then runs a long blocking operation before returning to the message loop.
            lblObj.Refresh()
            Exit Sub
        End If

        If (bRes) Then
            lblObj.Text = "OK"
            lblObj.BackColor = Color.Lime
        Else
            lblObj.Text = My.Resources.ResourceManager.GetString(g_sLanguage & "0045")
            lblObj.BackColor = Color.Red
        End If

        lblObj.Refresh()
    End Sub


    ''' <summary>
    ''' Zero shows red, or light gray when bOverloadColor is set, and any non-zero value, including
    ''' negatives, shows green.
    ''' </summary>
    Public Sub SwitchColor_Digital(ByRef pctDInput As PictureBox, ByVal iValue As Short, _
                         Optional ByVal bOverloadColor As Boolean = False)
        If (iValue = 0) Then
            If (bOverloadColor) Then
                pctDInput.BackColor = Color.LightGray
            Else
                pctDInput.BackColor = Color.Red
            End If
        Else
            pctDInput.BackColor = Color.Green
        End If

    End Sub

    ''' <summary>
    ''' Same zero versus non-zero test as SwitchColor_Digital, with both colours supplied by the
    ''' caller.
    ''' </summary>
    Public Sub SwitchColor_Digital_Custom(ByRef pctDInput As PictureBox, ByVal iValue As Short, _
                         ByVal o0Color As Color, ByVal o1Color As Color)

        If (iValue = 0) Then
            pctDInput.BackColor = o0Color
        Else
            pctDInput.BackColor = o1Color
        End If

    End Sub

    ''' <summary>
    ''' Global table of converter input types keyed by a UShort. The Dict_ functions below search
    ''' its values by TipoStrumento, CodiceScrittura and NomeIngresso, never by key, so those fields
    ''' must be filled for entries to be found.
    ''' </summary>
    Public g_dictTipoIngressoConvertitore As New Dictionary(Of UShort, clsTipoIngresso)
    Public g_dictTipoAllarmeRelayConvertitore As New Dictionary(Of UShort, String)
    ''' <summary>
    ''' Fixed sensor-type labels, nine in each array, with the last entry naming the raw unit
    ''' instead of a sensor. A caller that indexes these by position depends on this order.
    ''' </summary>
    Public g_sTCTypes() As String = {"TC B", "TC E", "TC J", "TC K", "TC N", "TC R", "TC S", "TC T", "mV"}
    Public g_sRTypes() As String = {"PT100", "PT500", "PT1000", "NI100", "NI120", "CU100", "CU120", "NIFE604", "Ohm"}

    ''' <summary>
    ''' Used as the prefix of resource keys, so changing it at run time switches the language of
    ''' texts fetched afterwards.
    ''' </summary>
    Public g_sLanguage As String = "ITA"

    ''' <summary>
    ''' Each item is late-bound, so any object exposing an Enabled property works, and an item
    ''' without one raises an error at run time on that item; items earlier in the list have already
    ''' been changed.
    ''' </summary>
    Public Sub Enabler(ByVal bValue As Boolean, ByVal ParamArray lstControls() As Object)
        For Each c In lstControls
            c.Enabled = bValue
        Next
    End Sub

    ''' <summary>
    ''' Finds the input name for an instrument type and write code. It gives "" when no entry
    ''' matches or when more than one does, because Single throws in both cases and the catch
    ''' returns the still-empty sTmp.
    ''' </summary>
    Public Function Dict_CODICESCRITTURA_to_NOMEINGRESSO(ByVal oTipoStrumento As tagHWCODE_EpikInstrument, _
                                                         ByVal iCodiceScrittura As Short) As String
        Dim sTmp As String = ""

        Try
            ' The plain And evaluates both comparisons for every entry, and Single requires
            ' exactly one match.
            sTmp = (From kp In g_dictTipoIngressoConvertitore Where kp.Value.CodiceScrittura = iCodiceScrittura And _
                        kp.Value.TipoStrumento = oTipoStrumento Select kp.Value.NomeIngresso).Single

        Catch ex As Exception
            Return sTmp
        End Try

        Return sTmp
    End Function

    ''' <summary>
    ''' The return type is undeclared, so callers receive an Object holding a List of
    ''' clsTipoIngresso. When no input matches the instrument type, the list is empty rather than
    ''' Nothing.
    ''' </summary>
    Public Function Dict_FetchInputs(ByVal oTipoStrumento As tagHWCODE_EpikInstrument)
        Try
            Return (
                   From kp In g_dictTipoIngressoConvertitore
                   Where kp.Value.TipoStrumento = oTipoStrumento
                   Select kp.Value
               ).ToList
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Returns the single input with both this instrument type and this exact name, or Nothing when
    ''' there is none or when the name is duplicated for that type.
    ''' </summary>
    Public Function Dict_FetchInputByName(ByVal oTipoStrumento As tagHWCODE_EpikInstrument, ByVal sNomeIngresso As String) As clsTipoIngresso
        Try
            Return (
                   From kp In g_dictTipoIngressoConvertitore
                   Where kp.Value.TipoStrumento = oTipoStrumento And kp.Value.NomeIngresso = sNomeIngresso
                   Select kp.Value
               ).Single

        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Returns 0 when the first iLength bytes are equal and -1 on the first difference. An index
    ''' beyond either array also gives -1, because the error is caught, so callers cannot
    ''' distinguish mismatch from a too-short array.
    ''' </summary>
    Public Function CompareArrays(ByVal btArray1() As Byte, ByVal btArray2() As Byte, ByVal iLength As UInteger) As Short
        Try
            ' Subtracting an Integer from the UInteger widens the result to Long, so iLength = 0
            ' gives an upper bound of -1: the loop is skipped and 0 (equal) is returned.
            For iIdx As Long = 0 To iLength - 1
                If (btArray1(iIdx) <> btArray2(iIdx)) Then
                    'Non sono la stessa stringa
                    Return (-1)
                End If
            Next

            'Rimango qui se le mie stringhe sono uguali
            Return (0)
        Catch ex As Exception
            Return (-1)
        End Try
    End Function

    ''' <summary>
    ''' Reads eight 16-bit words and emits two characters per word, high byte first, giving up to 16
    ''' characters. An error partway through, such as a shorter input, is swallowed, and the
    ''' characters built so far are returned.
    ''' </summary>
    Public Function TagFromHex(ByVal oTag) As String
        Dim sTmp As String = ""
        Try
            For iIdx As Integer = 0 To 7
                ' With a word of &H4142, integer division by 256 gives &H41 and Mod 256 gives
                ' &H42, so the word adds "AB".
                sTmp &= Chr(oTag(iIdx) \ 256)
                sTmp &= Chr(oTag(iIdx) Mod 256)
            Next
        Catch ex As Exception
            'N/D
        End Try
        Return (sTmp)
    End Function

    ''' <summary>
    ''' Converts the first 16 elements into one character each. There is no error handling, so an
    ''' input with fewer than 16 elements makes the caller see the exception.
    ''' </summary>
    Public Function TagFromByteArray(ByVal oTag) As String
        Dim sTmp As String = ""
        For iIdx As Integer = 0 To 15
            sTmp &= Chr(oTag(iIdx))
        Next
        Return (sTmp)
    End Function

    ''' <summary>
    ''' Pads positive values with leading zeros to eight hex digits, so 255 gives "000000FF". The
    ''' return type is undeclared, so it comes back as an Object holding a String.
    ''' </summary>
    Public Function EmaFullHex(ByVal iValue As Integer)
        Dim sTmp As String = Hex(iValue)

        ' Zero is not padded and stays "0". Negative values need no padding, because Hex already
        ' returns eight digits for them (-1 gives "FFFFFFFF").
        If (iValue > 0) Then
            For iIdx As Integer = 0 To (8 - sTmp.Length - 1)
                sTmp = "0" & sTmp
            Next
        End If

        Return (sTmp)
    End Function


    ''' <summary>
    ''' Builds one code from two late-bound controls: the parity list's selected index goes in the
    ''' high nibble and a baud-rate index from 1 to 10 goes in the low nibble. For example, parity
    ''' index 2 at 9600 baud gives 2 * 16 + 4 = 36.
    ''' </summary>
    Public Function CalcolaCodiceBaudParità(ByRef objBaud As Object, ByRef objParity As Object) As Short
        Dim iCodice As Short = 0

        ' An unselected list has SelectedIndex -1, which makes the parity part -16.
        iCodice = objParity.SelectedIndex * 16

        ' CInt throws if the baud text is not numeric. A numeric rate not listed below adds
        ' nothing, so the low nibble stays 0.
        Select Case CInt(objBaud.Text)
            Case 1200
                iCodice = iCodice + 1
            Case 2400
                iCodice = iCodice + 2
            Case 4800
                iCodice = iCodice + 3
            Case 9600
                iCodice = iCodice + 4
            Case 14400
                iCodice = iCodice + 5
            Case 19200
                iCodice = iCodice + 6
            Case 38400
                iCodice = iCodice + 7
            Case 57600
                iCodice = iCodice + 8
            Case 115200
                iCodice = iCodice + 9
            Case 230400
                iCodice = iCodice + 10
        End Select

        Return (iCodice)
    End Function

    ''' <summary>
    ''' Calls clsCOMHandler.EseguiRichiesta, which fills oReturnedValue by reference, at most three
    ''' times and stops at the first zero result. The value returned is the last attempt's code, so
    ''' non-zero means all three attempts failed.
    ''' </summary>
    Public Function EseguiRichiestaUniversale(ByRef objCOMPort As clsCOMHandler, _
                                              ByVal iInstrumentNumber As Short, ByRef oReturnedValue As Object, _
                                              ByVal iNumRegistro As Integer, _
                                              ByVal oTipoRegistro As tagTipoRegistroModbus) As Short

        Dim iTentativi As Integer = 0
        Dim iRet As Integer = 0

        'NOTE: In overload per le richieste provo fino a tre volte 
        Do
            iRet = objCOMPort.EseguiRichiesta(oReturnedValue, iInstrumentNumber, _
                                              iNumRegistro, oTipoRegistro)
            ' Only failures are counted; the loop ends when a call returns 0 or the failure count
            ' reaches 3.
            If (iRet <> 0) Then
                iTentativi = iTentativi + 1
            End If
        Loop While (iRet <> 0 AndAlso iTentativi <> 3)

        Return (iRet)
    End Function

    ''' <summary>
    ''' Calls clsCOMHandler.EseguiScrittura at most three times, or only once in reset mode, and
    ''' turns the final code into 0 for success or -1 for failure.
    ''' </summary>
    Public Function EseguiScritturaUniversale(ByRef objCOMPort As clsCOMHandler, _
                                              ByVal iInstrumentNumber As Short, ByVal iNumRegistro As Short, _
                                              ByVal oValue As Object, _
                                              ByVal oTipoRegistro As tagTipoRegistroModbus, _
                                              Optional ByVal isReset As Boolean = False) As Integer

        Dim iTentativi As Integer = 0
        Dim iRet As Integer = 0

        'NOTE: In overload per il reset degli errori di scrittura, proviamo 3 volte prima di ritornare
        'errore

        Do
            iRet = objCOMPort.EseguiScrittura(iInstrumentNumber, iNumRegistro, oValue, oTipoRegistro, isReset)
            If (iRet <> 0) Then
                'Gestione del conto alla rovescia SOLO NEL CASO DEGLI ERRORI == RESET PER EWB2
                'Devo ritornare 0 in caso di reset
                If (isReset) Then
                    ' Forcing 0 here also ends the loop, so a reset write is never retried and
                    ' always reports success whatever the handler returned.
                    iRet = 0
                Else
                    iTentativi = iTentativi + 1
                End If
            End If
        Loop While (iRet <> 0 AndAlso iTentativi <> 3)

        ' Every failure (write error, timeout or bad CRC, receive error) is returned as -1, the
        ' value the converter window checks.
        Return If(iRet = 0, 0, -1)
    End Function

    ''' <summary>
    ''' Global list of instrument objects; being module-level, it is shared by every form and
    ''' routine that uses this module.
    ''' </summary>
    Public g_lstInstrumentModbus As New List(Of clsModbusInstrument)

End Module
