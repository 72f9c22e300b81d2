''' <summary>
''' Orders the rows of the data list by the text of one column: ascending for order 0, descending
''' for 1. The time column (2) is compared as dates.
''' </summary>
Public Class ListViewItemComparer
    Implements IComparer

    Private m_nColumn As Integer
    Private m_nOrder As Integer

    Public Sub New(ByVal nColumn As Integer, ByVal nOrder As Integer)
        m_nColumn = nColumn
        m_nOrder = nOrder
    End Sub

    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare

        Dim strX As String = CType(x, ListViewItem).SubItems(m_nColumn).Text
        Dim strY As String = CType(y, ListViewItem).SubItems(m_nColumn).Text
        Dim nRet As Integer

        If m_nColumn = 2 Then
            nRet = Date.Compare(CDate(strX), CDate(strY))
        Else
            nRet = String.Compare(strX, strY)
        End If

        If m_nOrder = 1 Then nRet = -nRet
        Return nRet

    End Function

End Class
