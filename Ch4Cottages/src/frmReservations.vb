Option Strict On
Option Explicit On 

Imports System.Data.SqlClient


Public Class frmReservations

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

	''' <summary>
	''' Stays False until Load finishes, so the selection handler ignores events raised during
	''' loading.
	''' </summary>
	Private mblnListIsLoaded As Boolean = False

	Private Sub frmReservations_Load(ByVal sender As System.Object, _
	  ByVal e As System.EventArgs) Handles MyBase.Load
		Me.conRoomReser.ConnectionString = ConfigurationManager.ConnectionStrings("Cottages").ConnectionString
		' Load the list of rooms in the combo box.
		Me.daRoomList.Fill(Me.DsRoomList1)

		' Before changes are made to the combo box by 
		' a user, set mblnListIsLoaded to True.
		Me.cboRooms.SelectedIndex = -1
		' Set only after the fill and the reset to -1, because binding and clearing the list raise
		' SelectedIndexChanged while SelectedValue is still Nothing.
		Me.mblnListIsLoaded = True
	End Sub

	Private Sub cboRooms_SelectedIndexChanged(ByVal sender As System.Object, _
	  ByVal e As System.EventArgs) Handles cboRooms.SelectedIndexChanged

		' Static keeps the flag between picks, so only the first pick fills the DataSet.
		Static mblnFirst As Boolean = True
		Dim dvChoice As New DataView
		Dim dvGuests As New DataView

		    ' Once the list is loaded, the user can change the selection so
		    ' that this event is raised.
		If mblnListIsLoaded Then
			' The first time through, fill the DataSet.
			'
			' Note: This is done so that the application loads quicker.
			If mblnFirst Then
				Me.daRooms.Fill(Me.DsRoomsGuests1)
				Me.daGuests.Fill(Me.DsRoomsGuests1)
				mblnFirst = False
			End If

			' The selection from the combo box is the value of the "Room" column
			' of a row in the "Rooms" table.
			With dvChoice
				.Table = Me.DsRoomsGuests1.Rooms
				' Single quotes are doubled so the room value stays one string literal in the
				' filter, so O'Neil becomes 'O''Neil'.
				.RowFilter = "Room = '" & _
					Me.cboRooms.SelectedValue.ToString.Replace("'", "''") & "'"
			End With

			Me.dgRoom.DataSource = dvChoice

			With dvGuests
				.Table = Me.DsRoomsGuests1.Guests
				.RowFilter = "Room = '" & _
					Me.cboRooms.SelectedValue.ToString.Replace("'", "''") & "'"
			End With

			Me.dgGuests.DataSource = dvGuests
		End If
	End Sub

End Class
