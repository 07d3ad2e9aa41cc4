''' <summary>
''' Main menu form that starts the program and opens one of four other forms as a modal dialog for
''' each button click. Each click builds a new instance of that form, and ShowDialog returns only
''' after the user closes it.
''' </summary>
Public Class frmCottages
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    <STAThread()> Public Shared Sub Main()
        ' Run returns when this form closes, so closing it through btnExit ends the program.
        Application.Run(New frmCottages())
    End Sub

    Private Sub btnRoomsByBeds_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRoomsByBeds.Click
        'code the event that occurs when the user clicks 
        'this button
        Dim frm As New frmRoomBeds()
        frm.ShowDialog()
    End Sub
    Private Sub btnReservations_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnReservations.Click
        Dim frm As New frmReservations
        frm.ShowDialog()
    End Sub
    Private Sub btnExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.Click
        'close this form
        Me.Close()
    End Sub

    Private Sub btnGuestRoom_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGuestRoom.Click
        Dim frm As New frmChildToParent()
        frm.ShowDialog()
    End Sub

    Private Sub btnFindGuests_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFindGuests.Click
        Dim frm As New frmParentToChild()
        frm.ShowDialog()
    End Sub
End Class
