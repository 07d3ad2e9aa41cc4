''' <summary>
''' Typed DataSet holding only the list of room names for the Reservations combo box.
''' </summary>
Public Class dsRoomList
    Inherits DataSet

    Public Sub New()
        MyBase.New("dsRoomList")
        Dim dtRooms As DataTable = Me.Tables.Add("Rooms")
        dtRooms.Columns.Add("Room", GetType(String))
        dtRooms.PrimaryKey = New DataColumn() {dtRooms.Columns("Room")}
    End Sub
End Class
