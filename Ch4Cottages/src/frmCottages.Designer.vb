Partial Public Class frmCottages

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.btnRoomsByBeds = New System.Windows.Forms.Button()
        Me.btnReservations = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.btnGuestRoom = New System.Windows.Forms.Button()
        Me.btnFindGuests = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'btnRoomsByBeds
        '
        Me.btnRoomsByBeds.Location = New System.Drawing.Point(16, 16)
        Me.btnRoomsByBeds.Name = "btnRoomsByBeds"
        Me.btnRoomsByBeds.Size = New System.Drawing.Size(120, 23)
        Me.btnRoomsByBeds.TabIndex = 0
        Me.btnRoomsByBeds.Text = "Roo&ms By Beds"
        '
        'btnReservations
        '
        Me.btnReservations.Location = New System.Drawing.Point(16, 48)
        Me.btnReservations.Name = "btnReservations"
        Me.btnReservations.Size = New System.Drawing.Size(120, 23)
        Me.btnReservations.TabIndex = 1
        Me.btnReservations.Text = "Room Reser&vations"
        '
        'btnExit
        '
        Me.btnExit.Location = New System.Drawing.Point(16, 80)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(120, 24)
        Me.btnExit.TabIndex = 2
        Me.btnExit.Text = "E&xit"
        '
        'btnGuestRoom
        '
        Me.btnGuestRoom.Location = New System.Drawing.Point(16, 112)
        Me.btnGuestRoom.Name = "btnGuestRoom"
        Me.btnGuestRoom.Size = New System.Drawing.Size(120, 23)
        Me.btnGuestRoom.TabIndex = 3
        Me.btnGuestRoom.Text = "Find Guest Room"
        '
        'btnFindGuests
        '
        Me.btnFindGuests.Location = New System.Drawing.Point(16, 144)
        Me.btnFindGuests.Name = "btnFindGuests"
        Me.btnFindGuests.Size = New System.Drawing.Size(120, 23)
        Me.btnFindGuests.TabIndex = 4
        Me.btnFindGuests.Text = "Find Room Guests"
        '
        'frmCottages
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(292, 198)
        Me.Controls.Add(Me.btnFindGuests)
        Me.Controls.Add(Me.btnGuestRoom)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnReservations)
        Me.Controls.Add(Me.btnRoomsByBeds)
        Me.Name = "frmCottages"
        Me.Text = "Cottage Information System"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btnRoomsByBeds As System.Windows.Forms.Button
    Friend WithEvents btnReservations As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnGuestRoom As System.Windows.Forms.Button
    Friend WithEvents btnFindGuests As System.Windows.Forms.Button
End Class
