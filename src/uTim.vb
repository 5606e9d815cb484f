''' <summary>
''' Holds one entry's ID, name, display flags and start time; Save writes the name and both flags
''' for its ID through ERMdata's SaveTimFromList statement.
''' </summary>
Public Class uTim

    Property ID As Integer
    Property Name As String
    Property OnTop As Boolean
    ''' <summary>
    ''' Stores True as -1, the value CInt(True) gives in VB, and False as 0.
    ''' </summary>
    Private ReadOnly Property OnTopToSave As Integer
        Get
            If Me.OnTop = True Then
                Return -1
            Else
                Return 0
            End If
        End Get
    End Property
    Property ShowMe As Boolean
    Private ReadOnly Property ShowMeToSave As Integer
        Get
            If Me.ShowMe = True Then
                Return -1
            Else
                Return 0
            End If
        End Get
    End Property
    Property StartTime As String

#Region "public Function"
    Public Sub Save()
        ' Nothing becomes an empty name; PutSQL doubles its single quotes.
        Dim sParams() As String = {If(Me.Name, ""), Me.OnTopToSave, Me.ShowMeToSave, Me.ID}
        ERMdata.PutSQL(ERMdata.SQL.SaveTimFromList, sParams)
    End Sub
#End Region

End Class
