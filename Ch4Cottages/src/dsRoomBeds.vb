''' <summary>
''' Typed DataSet for the Beds and Rooms tables. The BedsRooms relation lets the grid bound to
''' Beds open the rooms that have each bed.
''' </summary>
Public Class dsRoomBeds
    Inherits DataSet

    Public Sub New()
        MyBase.New("dsRoomBeds")
        Dim dtBeds As DataTable = Me.Tables.Add("Beds")
        dtBeds.Columns.Add("BedType", GetType(String))
        dtBeds.Columns.Add("BedCode", GetType(String))
        dtBeds.Columns.Add("WeekendRate", GetType(Decimal))
        dtBeds.Columns.Add("WeekdayRate", GetType(Decimal))
        dtBeds.PrimaryKey = New DataColumn() {dtBeds.Columns("BedType")}
        Dim dtRooms As New dsRoomsGuests.RoomsDataTable()
        Me.Tables.Add(dtRooms)
        Me.Relations.Add("BedsRooms", dtBeds.Columns("BedCode"), dtRooms.Columns("BedCode"))
    End Sub
End Class
