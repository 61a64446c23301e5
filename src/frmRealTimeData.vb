Public Class frmRealTimeData

    Private Delegate Sub delegGrdStrumentiUpdate(ByRef objRiga As Object, ByVal iIndiceRiga As UInt16)

    Private m_objSync As New Object()

    Private Sub frmRealTimeData_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' A close by the user is cancelled and the form hidden, so it and its grid stay alive to
        ' receive updates. Any other close (the application ending, Windows shutting down) goes on.
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Me.Hide()
        End If
    End Sub

    Private Sub frmRealTimeData_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '
        ' Inserisco multi language ...
        '
        Me.Text = "Epik Easy Configurator - " & My.Resources.ResourceManager.GetString(modGlobal.g_sLanguage & "0139")

    End Sub

    ''' <summary>
    ''' May be called from any thread. objRiga must be an Object() in grid column order, and
    ''' iIndiceRiga is the row index. A new row is appended, so new instruments are expected to
    ''' arrive with iIndiceRiga equal to the current row count.
    ''' </summary>
    Public Sub GrdStrumentiUpdate(ByRef objRiga As Object, ByVal iIndiceRiga As UInt16)
        If objRiga IsNot Nothing Then
            If grdStrumData.InvokeRequired Then
                Dim d As New delegGrdStrumentiUpdate(AddressOf GrdStrumentiUpdate)
                ' Invoke blocks the caller until the UI thread has applied the row.
                grdStrumData.Invoke(d, New Object() {objRiga, iIndiceRiga})
            Else

                Dim arrObjRiga As Object() = DirectCast(objRiga, Object())
                SyncLock m_objSync
                    If grdStrumData.Rows.Count <= iIndiceRiga Then
                        grdStrumData.Rows.Add(arrObjRiga)
                        ' New rows start with graphing off: 0 matches the column's default cross
                        ' image.
                        Me.grdStrumData(colHiddenTickOrCross.Index, iIndiceRiga).Value = 0
                    Else
                        grdStrumData.Rows(iIndiceRiga).SetValues(arrObjRiga)
                    End If
                End SyncLock

                ' Only the exact string "OK" paints green. Anything else, including a different
                ' case, paints red.
                If objRiga(colStatus.Index) = "OK" Then
                    Me.grdStrumData(colStatus.Index, iIndiceRiga).Style.BackColor = Color.LightGreen
                Else
                    Me.grdStrumData(colStatus.Index, iIndiceRiga).Style.BackColor = Color.Red
                End If
            End If
        End If

    End Sub

    Private Sub grdStrumData_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdStrumData.CellClick
        If (e.ColumnIndex = colToggleGrafica.Index) AndAlso e.RowIndex >= 0 Then
            ' The hidden column holds the toggle state, so 0 switches to tick and 1, and 1
            ' switches to cross and 0.
            If (Me.grdStrumData(colHiddenTickOrCross.Index, e.RowIndex).Value = 0) Then
                SyncLock m_objSync
                    Me.grdStrumData(colGrafica.Index, e.RowIndex).Value = My.Resources.tick
                End SyncLock

                Me.grdStrumData(colHiddenTickOrCross.Index, e.RowIndex).Value = 1
            Else
                SyncLock m_objSync
                    Me.grdStrumData(colGrafica.Index, e.RowIndex).Value = My.Resources.cross
                End SyncLock
                Me.grdStrumData(colHiddenTickOrCross.Index, e.RowIndex).Value = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' Converts the hidden 0/1 to Boolean. iIndex must be an existing row.
    ''' </summary>
    Public Function isCheckedForGraph(ByVal iIndex As Integer) As Boolean
        '
        ' Mi dice se è checcato per graph il generico strumento
        '
        Return Me.grdStrumData(colHiddenTickOrCross.Index, iIndex).Value
    End Function
End Class
