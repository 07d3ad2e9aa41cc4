Imports System.IO

' Windows Forms wants one thread: the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the SQL Server stand-in with Cottages.sql on the port that the tests' App.config names.
''' </summary>
Public Class SqlServerFixture
    Implements IDisposable

    ''' <summary>
    ''' The started server process is kept here so that Dispose can end it once the tests are
    ''' finished.
    ''' </summary>
    Private ReadOnly mprcServer As Process

    Public Sub New()
        Dim strDir As String = AppDomain.CurrentDomain.BaseDirectory
        ' The paths are wrapped in quotes so that a build directory containing spaces still
        ' reaches the server as whole arguments, followed by the port.
        Dim psiServer As New ProcessStartInfo("mono", _
            """" & Path.Combine(strDir, "SqlServer.exe") & """ """ & Path.Combine(strDir, "Cottages.sql") & """ 14330")
        psiServer.UseShellExecute = False
        ' Redirecting output lets the constructor block on ReadLine, so no test opens a connection
        ' before the server is ready.
        psiServer.RedirectStandardOutput = True
        mprcServer = Process.Start(psiServer)
        ' The stand-in writes one line once it listens.
        mprcServer.StandardOutput.ReadLine()
    End Sub

    ''' <summary>
    ''' xUnit makes one fixture for the whole CottagesTests class and disposes it after the last
    ''' test, so the server is killed once.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        mprcServer.Kill()
    End Sub
End Class

Public Class CottagesTests
    Implements IClassFixture(Of SqlServerFixture)

    ''' <summary>
    ''' FindStringExact returns -1 when nothing matches, which clears the selection rather than
    ''' throwing. Setting SelectedIndex raises SelectedIndexChanged right away, so the form's
    ''' handlers have run before Pick returns.
    ''' </summary>
    Private Shared Function Pick(ByVal cbo As ComboBox, ByVal strText As String) As ComboBox
        cbo.SelectedIndex = cbo.FindStringExact(strText)
        Return cbo
    End Function

    <Fact>
    Public Sub ExitClosesTheMenu()
        Dim frm As New frmCottages()
        frm.Show()
        ' PerformClick runs the button's Click handler directly, without any mouse input.
        CType(frm.Controls("btnExit"), Button).PerformClick()
        Assert.False(frm.Visible)
    End Sub

    <Fact>
    Public Sub BedsGridOpensTheRoomsOfEachBed()
        Using frm As New frmRoomBeds()
            frm.Show()
            Dim ds As DataSet = CType(CType(frm.Controls("dgRoomBeds"), DataGrid).DataSource, DataSet)
            Dim dtBeds As DataTable = ds.Tables("Beds")
            Assert.Equal(3, dtBeds.Rows.Count)
            Dim drQueen As DataRow = dtBeds.Rows.Find("Queen")
            Dim lstRooms As New List(Of String)
            ' dsRoomBeds adds only BedsRooms, so ChildRelations(0) is that relation. The child
            ' rooms come back in Rooms table order, Pinecrest before Miller's.
            For Each drRoom As DataRow In drQueen.GetChildRows(dtBeds.ChildRelations(0))
                lstRooms.Add(CStr(drRoom("Room")))
            Next
            Assert.Equal(New String() {"Pinecrest", "Miller's"}, lstRooms)
        End Using
    End Sub

    ''' <summary>
    ''' The test runs once for each InlineData row. The second argument lists the expected last
    ''' names, comma-joined, in grid order.
    ''' </summary>
    <Theory>
    <InlineData("Lakeview", "Hadley,Okafor")>
    <InlineData("Miller's", "Varga,Quinlan")>
    Public Sub ChoosingARoomShowsItAndItsGuests(ByVal strRoom As String, ByVal strGuests As String)
        Using frm As New frmReservations()
            frm.Show()
            Pick(CType(frm.Controls("cboRooms"), ComboBox), strRoom)
            Dim dvRoom As DataView = CType(CType(frm.Controls("dgRoom"), DataGrid).DataSource, DataView)
            ' The room grid's view must be narrowed to just the chosen room's row.
            Assert.Equal(1, dvRoom.Count)
            Assert.Equal(strRoom, dvRoom(0)("Room"))
            Dim lstGuests As New List(Of String)
            For Each drvGuest As DataRowView In CType(CType(frm.Controls("dgGuests"), DataGrid).DataSource, DataView)
                lstGuests.Add(CStr(drvGuest("Last Name")))
            Next
            Assert.Equal(strGuests.Split(","c), lstGuests)
        End Using
    End Sub

    <Fact>
    Public Sub AnEditInTheGuestsGridStaysWhenAnotherRoomIsPicked()
        Using frm As New frmReservations()
            frm.Show()
            Dim cboRooms As ComboBox = CType(frm.Controls("cboRooms"), ComboBox)
            Dim dgGuests As DataGrid = CType(frm.Controls("dgGuests"), DataGrid)
            Pick(cboRooms, "Lakeview")
            ' EndEdit commits the change into the underlying DataTable. The test then picks
            ' another room and comes back, and it passes only if that round trip does not reload
            ' the rows from the database.
            Dim drvGuest As DataRowView = CType(dgGuests.DataSource, DataView)(0)
            drvGuest("First Name") = "Irene Ann"
            drvGuest.EndEdit()
            Pick(cboRooms, "Pinecrest")
            Pick(cboRooms, "Lakeview")
            Assert.Equal("Irene Ann", CType(dgGuests.DataSource, DataView)(0)("First Name"))
        End Using
    End Sub

    <Fact>
    Public Sub ChoosingAGuestShowsFirstNameAndRoom()
        Using frm As New frmChildToParent()
            frm.Show()
            ' Nothing shows until a guest is picked.
            Assert.Equal("", frm.Controls("lblFirstName").Text)
            Pick(CType(frm.Controls("cboLastName"), ComboBox), "Trent")
            Assert.Equal("Marguerite", frm.Controls("lblFirstName").Text)
            Assert.Equal("Pinecrest", frm.Controls("lblRoom").Text)
            ' A guest with no room shows the first name and no room.
            Pick(CType(frm.Controls("cboLastName"), ComboBox), "Ellery")
            Assert.Equal("Jonah", frm.Controls("lblFirstName").Text)
            Assert.Equal("", frm.Controls("lblRoom").Text)
        End Using
    End Sub

    <Fact>
    Public Sub ChoosingARoomListsItsGuestsAndNoneForAnEmptyRoom()
        ' Show raises Load, which fills both tables and only then sets the flag, so later picks
        ' reach the handler.
        Using frm As New frmParentToChild()
            frm.Show()
            Dim cboRoom As ComboBox = CType(frm.Controls("cboRoom"), ComboBox)
            Dim lstGuestNames As ListBox = CType(frm.Controls("lstGuestNames"), ListBox)
            Pick(cboRoom, "Lakeview")
            ' The handler builds "First Last" from each child row. Cast turns the ObjectCollection
            ' into a sequence that Assert.Equal can compare.
            Assert.Equal(New Object() {"Irene Hadley", "Daniel Okafor"}, lstGuestNames.Items.Cast(Of Object)())
            ' A room with no guests gives an empty child array, so the list is cleared and stays
            ' empty.
            Pick(cboRoom, "Bunkhouse")
            Assert.Empty(lstGuestNames.Items)
        End Using
    End Sub
End Class
