<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmConfigConvertitore
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Friend WithEvents cmbFunzMatematica As System.Windows.Forms.ComboBox
    Friend WithEvents txtFondoScalaMAT As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Byte holds 0 to 255. With integer overflow checks on, which is the VB default, going past
    ''' 255 raises OverflowException instead of wrapping to 0.
    ''' </summary>
    Dim m_btRCCount As Byte
    Dim m_objCOMPort As clsCOMHandler

    ' Zona di definizione dei registri, degli ingressi, delle uscite e dei parametri generali
    Dim m_btRegistriIngressi As Byte()  ' Tabella registri indirizzi e qta ingressi
    Dim m_btNumIngressi As Byte         ' Numero di ingressi
    Dim m_btRegistriUscite As Byte()    ' Tabella registri indirizzi e qta uscite
    Dim m_btNumUscite As Byte           ' Numero di uscite
    ''' <summary>
    ''' These two register numbers are Bytes, so each can only hold an address from 0 to 255.
    ''' </summary>
    Dim m_btRegistroAntirimbalzo As Byte
    Dim m_btRegistroIIR As Byte
#Region "INIZIALIZZAZIONE FORM"
    Private m_oInstrumentType As tagHWCODE_EpikInstrument

#End Region

End Class
