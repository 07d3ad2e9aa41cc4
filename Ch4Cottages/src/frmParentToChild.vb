' Loads rooms and guests from the "Cottages" connection string into one dataset when the form
' opens, then lists the guests of whichever room the user picks. A room's guests come from the
' "RoomsGuests" relation in memory, not from a new query, so both tables must be filled before any
' selection is handled. A load flag keeps the selection handler idle until filling is done.
Imports System.Data.SqlClient
Public Class frmParentToChild
    ''' <summary>
    ''' Stays False until Load finishes, so selection changes raised while filling are ignored.
    ''' </summary>
    Private mblnListLoaded As Boolean = False

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub frmParentToChild_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        conRoomReser.ConnectionString = ConfigurationManager.ConnectionStrings("Cottages").ConnectionString
        daRooms.Fill(DsRoomsGuests1)
        daGuests.Fill(DsRoomsGuests1)
        ' Clears the selection so no room starts chosen; the flag is still False, so this triggers
        ' no lookup.
        cboRoom.SelectedIndex = -1
        mblnListLoaded = True

    End Sub

    Private Sub cboRoom_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboRoom.SelectedIndexChanged
        If mblnListLoaded Then
            Dim drChildRows() As DataRow
            Dim drRoomRow As DataRow
            Dim drGuest As DataRow
            Dim strFName As String
            Dim strLName As String
            Dim strFullName As String

            Dim strRoom As String = CType(cboRoom.SelectedValue, String)

            Try
                ' FindByRoom returns Nothing for an unknown key, so GetChildRows then throws, and
                ' the Catch shows that as a message box.
                drRoomRow = DsRoomsGuests1.Rooms.FindByRoom(strRoom)
                drChildRows = drRoomRow.GetChildRows("RoomsGuests")
                ' The list is cleared only after the lookup succeeds, so a failed lookup leaves
                ' the previous names showing.
                lstGuestNames.Items.Clear()
                For Each drGuest In drChildRows
                    With drGuest
                        strFName = CType(.Item("First Name"), String)
                        strLName = CType(.Item("Last Name"), String)
                        ' For example, "Ann" and "Lee" give "Ann Lee"; a null name in the database
                        ' makes the cast above throw.
                        strFullName = strFName + " " + strLName
                    End With
                    lstGuestNames.Items.Add(strFullName)
                Next
            Catch ex As Exception
                MessageBox.Show("The following database error occurred: " & _
                ex.Message, _
                "Data Access Error", _
                                MessageBoxButtons.OK, _
                                MessageBoxIcon.Error)
            End Try
        End If
    End Sub
End Class
