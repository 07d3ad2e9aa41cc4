''' <summary>
''' Typed DataSet for the Rooms and Guests tables of the Cottages database. The tables, keys and
''' the RoomsGuests relation are built here because the forms bind to them before any Fill.
''' </summary>
Public Class dsRoomsGuests
    Inherits DataSet

    Public Sub New()
        MyBase.New("dsRoomsGuests")
        Me.Tables.Add(New RoomsDataTable())
        Me.Tables.Add(New GuestsDataTable())
        'Each room (parent) has the guests (children) staying in it
        Me.Relations.Add("RoomsGuests", Me.Rooms.Columns("Room"), Me.Guests.Columns("Room"))
    End Sub

    Public ReadOnly Property Rooms() As RoomsDataTable
        Get
            Return CType(Me.Tables("Rooms"), RoomsDataTable)
        End Get
    End Property

    Public ReadOnly Property Guests() As GuestsDataTable
        Get
            Return CType(Me.Tables("Guests"), GuestsDataTable)
        End Get
    End Property

    Public Class RoomsDataTable
        Inherits DataTable

        Public Sub New()
            MyBase.New("Rooms")
            Me.Columns.Add("Room", GetType(String))
            Me.Columns.Add("BedCode", GetType(String))
            Me.Columns.Add("Jacuzzi", GetType(Boolean))
            Me.Columns.Add("Private Access", GetType(Boolean))
            Me.Columns.Add("Fireplace", GetType(Boolean))
            Me.PrimaryKey = New DataColumn() {Me.Columns("Room")}
        End Sub

        Public Function FindByRoom(ByVal Room As String) As DataRow
            Return Me.Rows.Find(Room)
        End Function
    End Class

    Public Class GuestsDataTable
        Inherits DataTable

        Public Sub New()
            MyBase.New("Guests")
            Dim strColumn As String
            For Each strColumn In New String() {"Last Name", "First Name", "Street", "City", _
                "State", "Zip", "Phone", "email", "Last Visit Date", "Room"}
                Me.Columns.Add(strColumn, GetType(String))
            Next
            Me.PrimaryKey = New DataColumn() {Me.Columns("Phone")}
        End Sub

        Public Function FindByPhone(ByVal Phone As String) As DataRow
            Return Me.Rows.Find(Phone)
        End Function
    End Class
End Class
