Public Class frmChildToParent

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    Private mblnListLoaded As Boolean = False

    Private Sub frmChildToParent_Load(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles MyBase.Load

        conRoomReser.ConnectionString = ConfigurationManager.ConnectionStrings("Cottages").ConnectionString
        'Fill holds the data in DsRoomsGuests1
        daRooms.Fill(DsRoomsGuests1)
        daGuests.Fill(DsRoomsGuests1)
        ' Clears the auto-selected first guest so nothing shows until staff pick one.
        cboLastName.SelectedIndex = -1
        ' Set only after Fill and the reset, because binding raises SelectedIndexChanged while the
        ' list loads.
        mblnListLoaded = True
    End Sub

    Private Sub cboLastName_SelectedIndexChanged(ByVal sender As Object, _
    ByVal e As System.EventArgs) Handles cboLastName.SelectedIndexChanged

        'Declaring local variables
        Dim strPhone As String
        Dim roRow As DataRow
        Dim roParentRow As DataRow

        If mblnListLoaded Then
            ' SelectedValue is the guest's Phone, the ValueMember key.
            strPhone = CStr(cboLastName.SelectedValue)

            'strPhone= value of the selected item
            'Find the DataRow that matches this item. Set it to Row
            roRow = DsRoomsGuests1.Guests.FindByPhone(strPhone)

            'Set Text properties
            lblFirstName.Text = CStr(roRow("First Name"))
            roParentRow = roRow.GetParentRow("RoomsGuests")

            ' A guest with no room (Room is NULL) has no parent row.
            If roParentRow Is Nothing Then
                lblRoom.Text = ""
            Else
                lblRoom.Text = CStr(roParentRow("Room"))
            End If

        End If
    End Sub

End Class
