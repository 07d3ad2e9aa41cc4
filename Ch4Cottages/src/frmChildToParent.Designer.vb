Partial Class frmChildToParent
    Inherits System.Windows.Forms.Form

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

    Friend WithEvents DsRoomsGuests1 As dsRoomsGuests
    Friend WithEvents conRoomReser As System.Data.SqlClient.SqlConnection
    Friend WithEvents daGuests As System.Data.SqlClient.SqlDataAdapter
    Friend WithEvents SqlDeleteCommand3 As System.Data.SqlClient.SqlCommand
    Friend WithEvents SqlInsertCommand3 As System.Data.SqlClient.SqlCommand
    Friend WithEvents SqlSelectCommand3 As System.Data.SqlClient.SqlCommand
    Friend WithEvents SqlUpdateCommand3 As System.Data.SqlClient.SqlCommand
    Friend WithEvents daRooms As System.Data.SqlClient.SqlDataAdapter
    Friend WithEvents SqlDeleteCommand2 As System.Data.SqlClient.SqlCommand
    Friend WithEvents SqlInsertCommand2 As System.Data.SqlClient.SqlCommand
    Friend WithEvents SqlSelectCommand2 As System.Data.SqlClient.SqlCommand
    Friend WithEvents SqlUpdateCommand2 As System.Data.SqlClient.SqlCommand
    Friend WithEvents cboLastName As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblFirstName As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblRoom As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.DsRoomsGuests1 = New dsRoomsGuests
        Me.conRoomReser = New System.Data.SqlClient.SqlConnection
        Me.daGuests = New System.Data.SqlClient.SqlDataAdapter
        Me.SqlDeleteCommand3 = New System.Data.SqlClient.SqlCommand
        Me.SqlInsertCommand3 = New System.Data.SqlClient.SqlCommand
        Me.SqlSelectCommand3 = New System.Data.SqlClient.SqlCommand
        Me.SqlUpdateCommand3 = New System.Data.SqlClient.SqlCommand
        Me.daRooms = New System.Data.SqlClient.SqlDataAdapter
        Me.SqlDeleteCommand2 = New System.Data.SqlClient.SqlCommand
        Me.SqlInsertCommand2 = New System.Data.SqlClient.SqlCommand
        Me.SqlSelectCommand2 = New System.Data.SqlClient.SqlCommand
        Me.SqlUpdateCommand2 = New System.Data.SqlClient.SqlCommand
        Me.cboLastName = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblFirstName = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblRoom = New System.Windows.Forms.Label
        CType(Me.DsRoomsGuests1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DsRoomsGuests1
        '
        Me.DsRoomsGuests1.DataSetName = "dsRoomsGuests"
        Me.DsRoomsGuests1.Locale = New System.Globalization.CultureInfo("en-US")
        '
        'conRoomReser
        '
        Me.conRoomReser.ConnectionString = "workstation id=sqlhost.example;packet size=4096;integrated security=SSPI;data source=sqlh" & _
        "ost.example;attachdbfilename=""C:\Program Files\Microsoft SQL Server\MSSQL\Data\Cottages." & _
        "mdf"";persist security info=False;initial catalog=Cottages"
        '
        'daGuests
        '
        Me.daGuests.DeleteCommand = Me.SqlDeleteCommand3
        Me.daGuests.InsertCommand = Me.SqlInsertCommand3
        Me.daGuests.SelectCommand = Me.SqlSelectCommand3
        Me.daGuests.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Guests", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Last Name", "Last Name"), New System.Data.Common.DataColumnMapping("First Name", "First Name"), New System.Data.Common.DataColumnMapping("Street", "Street"), New System.Data.Common.DataColumnMapping("City", "City"), New System.Data.Common.DataColumnMapping("State", "State"), New System.Data.Common.DataColumnMapping("Zip", "Zip"), New System.Data.Common.DataColumnMapping("Phone", "Phone"), New System.Data.Common.DataColumnMapping("email", "email"), New System.Data.Common.DataColumnMapping("Last Visit Date", "Last Visit Date"), New System.Data.Common.DataColumnMapping("Room", "Room")})})
        Me.daGuests.UpdateCommand = Me.SqlUpdateCommand3
        '
        'SqlDeleteCommand3
        '
        Me.SqlDeleteCommand3.CommandText = "DELETE FROM Guests WHERE (Phone = @Original_Phone) AND (City = @Original_City OR " & _
        "@Original_City IS NULL AND City IS NULL) AND ([First Name] = @Original_First_Na" & _
        "me OR @Original_First_Name IS NULL AND [First Name] IS NULL) AND ([Last Name] = " & _
        "@Original_Last_Name OR @Original_Last_Name IS NULL AND [Last Name] IS NULL) AND" & _
        " ([Last Visit Date] = @Original_Last_Visit_Date OR @Original_Last_Visit_Date IS " & _
        "NULL AND [Last Visit Date] IS NULL) AND (Room = @Original_Room OR @Original_Room" & _
        " IS NULL AND Room IS NULL) AND (State = @Original_State OR @Original_State IS NU" & _
        "LL AND State IS NULL) AND (Street = @Original_Street OR @Original_Street IS NULL" & _
        " AND Street IS NULL) AND (Zip = @Original_Zip OR @Original_Zip IS NULL AND Zip I" & _
        "S NULL) AND (email = @Original_email OR @Original_email IS NULL AND email IS NUL" & _
        "L)"
        Me.SqlDeleteCommand3.Connection = Me.conRoomReser
        Me.SqlDeleteCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_Phone", System.Data.SqlDbType.NVarChar, 12, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Phone", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlDeleteCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_City", System.Data.SqlDbType.NVarChar, 25, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "City", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlDeleteCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_First_Name", System.Data.SqlDbType.NVarChar, 25, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "First Name", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlDeleteCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_Last_Name", System.Data.SqlDbType.NVarChar, 15, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Last Name", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlDeleteCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_Last_Visit_Date", System.Data.SqlDbType.NVarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Last Visit Date", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlDeleteCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_Room", System.Data.SqlDbType.NVarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Room", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlDeleteCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_State", System.Data.SqlDbType.NVarChar, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "State", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlDeleteCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_Street", System.Data.SqlDbType.NVarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Street", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlDeleteCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_Zip", System.Data.SqlDbType.NVarChar, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Zip", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlDeleteCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_email", System.Data.SqlDbType.NVarChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "email", System.Data.DataRowVersion.Original, Nothing))
        '
        'SqlInsertCommand3
        '
        Me.SqlInsertCommand3.CommandText = "INSERT INTO Guests([Last Name], [First Name], Street, City, State, Zip, Phone, em" & _
        "ail, [Last Visit Date], Room) VALUES (@Param1, @Param2, @Street, @City, @State, " & _
        "@Zip, @Phone, @email, @Param3, @Room); SELECT [Last Name], [First Name], Street," & _
        " City, State, Zip, Phone, email, [Last Visit Date], Room FROM Guests WHERE (Phon" & _
        "e = @Phone)"
        Me.SqlInsertCommand3.Connection = Me.conRoomReser
        Me.SqlInsertCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Param1", System.Data.SqlDbType.NVarChar, 15, "Last Name"))
        Me.SqlInsertCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Param2", System.Data.SqlDbType.NVarChar, 25, "First Name"))
        Me.SqlInsertCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Street", System.Data.SqlDbType.NVarChar, 50, "Street"))
        Me.SqlInsertCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@City", System.Data.SqlDbType.NVarChar, 25, "City"))
        Me.SqlInsertCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@State", System.Data.SqlDbType.NVarChar, 2, "State"))
        Me.SqlInsertCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Zip", System.Data.SqlDbType.NVarChar, 10, "Zip"))
        Me.SqlInsertCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Phone", System.Data.SqlDbType.NVarChar, 12, "Phone"))
        Me.SqlInsertCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@email", System.Data.SqlDbType.NVarChar, 30, "email"))
        Me.SqlInsertCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Param3", System.Data.SqlDbType.NVarChar, 50, "Last Visit Date"))
        Me.SqlInsertCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Room", System.Data.SqlDbType.NVarChar, 50, "Room"))
        '
        'SqlSelectCommand3
        '
        Me.SqlSelectCommand3.CommandText = "SELECT [Last Name], [First Name], Street, City, State, Zip, Phone, email, [Last V" & _
        "isit Date], Room FROM Guests"
        Me.SqlSelectCommand3.Connection = Me.conRoomReser
        '
        'SqlUpdateCommand3
        '
        Me.SqlUpdateCommand3.CommandText = "UPDATE Guests SET [Last Name] = @Param4, [First Name] = @Param5, Street = @Street" & _
        ", City = @City, State = @State, Zip = @Zip, Phone = @Phone, email = @email, [Las" & _
        "t Visit Date] = @Param6, Room = @Room WHERE (Phone = @Original_Phone) AND (City" & _
        " = @Original_City OR @Original_City IS NULL AND City IS NULL) AND ([First Name] " & _
        "= @Original_First_Name OR @Original_First_Name IS NULL AND [First Name] IS NULL)" & _
        " AND ([Last Name] = @Original_Last_Name OR @Original_Last_Name IS NULL AND [Las" & _
        "t Name] IS NULL) AND ([Last Visit Date] = @Original_Last_Visit_Date OR @Original" & _
        "_Last_Visit_Date IS NULL AND [Last Visit Date] IS NULL) AND (Room = @Original_Ro" & _
        "om OR @Original_Room IS NULL AND Room IS NULL) AND (State = @Original_State OR @" & _
        "Original_State IS NULL AND State IS NULL) AND (Street = @Original_Street OR @Ori" & _
        "ginal_Street IS NULL AND Street IS NULL) AND (Zip = @Original_Zip OR @Original_Zi" & _
        "p IS NULL AND Zip IS NULL) AND (email = @Original_email OR @Original_email IS NU" & _
        "LL AND email IS NULL); SELECT [Last Name], [First Name], Street, City, State, Zip" & _
        ", Phone, email, [Last Visit Date], Room FROM Guests WHERE (Phone = @Phone)"
        Me.SqlUpdateCommand3.Connection = Me.conRoomReser
        Me.SqlUpdateCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Param4", System.Data.SqlDbType.NVarChar, 15, "Last Name"))
        Me.SqlUpdateCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Param5", System.Data.SqlDbType.NVarChar, 25, "First Name"))
        Me.SqlUpdateCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Street", System.Data.SqlDbType.NVarChar, 50, "Street"))
        Me.SqlUpdateCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@City", System.Data.SqlDbType.NVarChar, 25, "City"))
        Me.SqlUpdateCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@State", System.Data.SqlDbType.NVarChar, 2, "State"))
        Me.SqlUpdateCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Zip", System.Data.SqlDbType.NVarChar, 10, "Zip"))
        Me.SqlUpdateCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Phone", System.Data.SqlDbType.NVarChar, 12, "Phone"))
        Me.SqlUpdateCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@email", System.Data.SqlDbType.NVarChar, 30, "email"))
        Me.SqlUpdateCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Param6", System.Data.SqlDbType.NVarChar, 50, "Last Visit Date"))
        Me.SqlUpdateCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Room", System.Data.SqlDbType.NVarChar, 50, "Room"))
        Me.SqlUpdateCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_Phone", System.Data.SqlDbType.NVarChar, 12, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Phone", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlUpdateCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_City", System.Data.SqlDbType.NVarChar, 25, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "City", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlUpdateCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_First_Name", System.Data.SqlDbType.NVarChar, 25, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "First Name", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlUpdateCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_Last_Name", System.Data.SqlDbType.NVarChar, 15, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Last Name", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlUpdateCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_Last_Visit_Date", System.Data.SqlDbType.NVarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Last Visit Date", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlUpdateCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_Room", System.Data.SqlDbType.NVarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Room", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlUpdateCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_State", System.Data.SqlDbType.NVarChar, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "State", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlUpdateCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_Street", System.Data.SqlDbType.NVarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Street", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlUpdateCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_Zip", System.Data.SqlDbType.NVarChar, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Zip", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlUpdateCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_email", System.Data.SqlDbType.NVarChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "email", System.Data.DataRowVersion.Original, Nothing))
        '
        'daRooms
        '
        Me.daRooms.DeleteCommand = Me.SqlDeleteCommand2
        Me.daRooms.InsertCommand = Me.SqlInsertCommand2
        Me.daRooms.SelectCommand = Me.SqlSelectCommand2
        Me.daRooms.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Rooms", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Room", "Room"), New System.Data.Common.DataColumnMapping("BedCode", "BedCode"), New System.Data.Common.DataColumnMapping("Jacuzzi", "Jacuzzi"), New System.Data.Common.DataColumnMapping("Private Access", "Private Access"), New System.Data.Common.DataColumnMapping("Fireplace", "Fireplace")})})
        Me.daRooms.UpdateCommand = Me.SqlUpdateCommand2
        '
        'SqlDeleteCommand2
        '
        Me.SqlDeleteCommand2.CommandText = "DELETE FROM Rooms WHERE (Room = @Original_Room) AND (BedCode = @Original_BedCode " & _
        "OR @Original_BedCode IS NULL AND BedCode IS NULL) AND (Fireplace = @Original_Fir" & _
        "eplace) AND (Jacuzzi = @Original_Jacuzzi) AND ([Private Access] = @Original_Priv" & _
        "ate_Access)"
        Me.SqlDeleteCommand2.Connection = Me.conRoomReser
        Me.SqlDeleteCommand2.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_Room", System.Data.SqlDbType.NVarChar, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Room", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlDeleteCommand2.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_BedCode", System.Data.SqlDbType.NVarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "BedCode", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlDeleteCommand2.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_Fireplace", System.Data.SqlDbType.Bit, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Fireplace", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlDeleteCommand2.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_Jacuzzi", System.Data.SqlDbType.Bit, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Jacuzzi", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlDeleteCommand2.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_Private_Access", System.Data.SqlDbType.Bit, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Private Access", System.Data.DataRowVersion.Original, Nothing))
        '
        'SqlInsertCommand2
        '
        Me.SqlInsertCommand2.CommandText = "INSERT INTO Rooms(Room, BedCode, Jacuzzi, [Private Access], Fireplace) VALUES (@R" & _
        "oom, @BedCode, @Jacuzzi, @Param1, @Fireplace); SELECT Room, BedCode, Jacuzzi, [P" & _
        "rivate Access], Fireplace FROM Rooms WHERE (Room = @Room)"
        Me.SqlInsertCommand2.Connection = Me.conRoomReser
        Me.SqlInsertCommand2.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Room", System.Data.SqlDbType.NVarChar, 10, "Room"))
        Me.SqlInsertCommand2.Parameters.Add(New System.Data.SqlClient.SqlParameter("@BedCode", System.Data.SqlDbType.NVarChar, 50, "BedCode"))
        Me.SqlInsertCommand2.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Jacuzzi", System.Data.SqlDbType.Bit, 1, "Jacuzzi"))
        Me.SqlInsertCommand2.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Param1", System.Data.SqlDbType.Bit, 1, "Private Access"))
        Me.SqlInsertCommand2.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Fireplace", System.Data.SqlDbType.Bit, 1, "Fireplace"))
        '
        'SqlSelectCommand2
        '
        Me.SqlSelectCommand2.CommandText = "SELECT Room, BedCode, Jacuzzi, [Private Access], Fireplace FROM Rooms"
        Me.SqlSelectCommand2.Connection = Me.conRoomReser
        '
        'SqlUpdateCommand2
        '
        Me.SqlUpdateCommand2.CommandText = "UPDATE Rooms SET Room = @Room, BedCode = @BedCode, Jacuzzi = @Jacuzzi, [Private Ac" & _
        "cess] = @Param2, Fireplace = @Fireplace WHERE (Room = @Original_Room) AND (BedCo" & _
        "de = @Original_BedCode OR @Original_BedCode IS NULL AND BedCode IS NULL) AND (Fi" & _
        "replace = @Original_Fireplace) AND (Jacuzzi = @Original_Jacuzzi) AND ([Private A" & _
        "ccess] = @Original_Private_Access); SELECT Room, BedCode, Jacuzzi, [Private Acce" & _
        "ss], Fireplace FROM Rooms WHERE (Room = @Room)"
        Me.SqlUpdateCommand2.Connection = Me.conRoomReser
        Me.SqlUpdateCommand2.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Room", System.Data.SqlDbType.NVarChar, 10, "Room"))
        Me.SqlUpdateCommand2.Parameters.Add(New System.Data.SqlClient.SqlParameter("@BedCode", System.Data.SqlDbType.NVarChar, 50, "BedCode"))
        Me.SqlUpdateCommand2.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Jacuzzi", System.Data.SqlDbType.Bit, 1, "Jacuzzi"))
        Me.SqlUpdateCommand2.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Param2", System.Data.SqlDbType.Bit, 1, "Private Access"))
        Me.SqlUpdateCommand2.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Fireplace", System.Data.SqlDbType.Bit, 1, "Fireplace"))
        Me.SqlUpdateCommand2.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_Room", System.Data.SqlDbType.NVarChar, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Room", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlUpdateCommand2.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_BedCode", System.Data.SqlDbType.NVarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "BedCode", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlUpdateCommand2.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_Fireplace", System.Data.SqlDbType.Bit, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Fireplace", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlUpdateCommand2.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_Jacuzzi", System.Data.SqlDbType.Bit, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Jacuzzi", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlUpdateCommand2.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_Private_Access", System.Data.SqlDbType.Bit, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Private Access", System.Data.DataRowVersion.Original, Nothing))
        '
        'cboLastName
        '
        Me.cboLastName.DataSource = Me.DsRoomsGuests1.Guests
        Me.cboLastName.DisplayMember = "Last Name"
        Me.cboLastName.Location = New System.Drawing.Point(88, 16)
        Me.cboLastName.Name = "cboLastName"
        Me.cboLastName.Size = New System.Drawing.Size(112, 21)
        Me.cboLastName.TabIndex = 1
        Me.cboLastName.ValueMember = "Phone"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 16)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Last name:"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(16, 64)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 16)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "First name:"
        '
        'lblFirstName
        '
        Me.lblFirstName.Location = New System.Drawing.Point(88, 64)
        Me.lblFirstName.Name = "lblFirstName"
        Me.lblFirstName.Size = New System.Drawing.Size(112, 16)
        Me.lblFirstName.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(16, 96)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 16)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Room:"
        '
        'lblRoom
        '
        Me.lblRoom.Location = New System.Drawing.Point(88, 96)
        Me.lblRoom.Name = "lblRoom"
        Me.lblRoom.Size = New System.Drawing.Size(112, 16)
        Me.lblRoom.TabIndex = 6
        '
        'frmChildToParent
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(376, 214)
        Me.Controls.Add(Me.lblRoom)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lblFirstName)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cboLastName)
        Me.Name = "frmChildToParent"
        Me.Text = "Guest to Room"
        CType(Me.DsRoomsGuests1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
