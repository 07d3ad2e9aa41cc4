Public Class frmRoomBeds

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    Private Sub frmRoomBeds_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.conRoomBeds.ConnectionString = ConfigurationManager.ConnectionStrings("Cottages").ConnectionString
        ' Each Fill opens and closes the connection itself; mappings pick the target table.
        Me.daBeds.Fill(DsRoomBeds1)
        Me.daRooms.Fill(DsRoomBeds1)
    End Sub
End Class
