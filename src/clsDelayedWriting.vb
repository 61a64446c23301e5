''' <summary>
''' Groups a PictureBox, a coil number and an integer value, set together by the constructor and
''' changeable later through public properties.
''' </summary>
Public Class clsDelayedWriting
    Public Property Picture() As PictureBox
    Public Property Coil() As Integer
    Public Property Value() As Integer

    Public Sub New(ByVal objPicture As PictureBox, ByVal iCoil As Integer, ByVal iValue As Integer)
        Me.Picture = objPicture
        Me.Coil = iCoil
        Me.Value = iValue

    End Sub

End Class
