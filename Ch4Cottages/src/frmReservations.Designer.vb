Partial Class frmReservations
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

	Friend WithEvents cboRooms As System.Windows.Forms.ComboBox
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents conRoomReser As System.Data.SqlClient.SqlConnection
	Friend WithEvents daRoomList As System.Data.SqlClient.SqlDataAdapter
	Friend WithEvents SqlSelectCommand1 As System.Data.SqlClient.SqlCommand
	Friend WithEvents SqlInsertCommand1 As System.Data.SqlClient.SqlCommand
	Friend WithEvents SqlUpdateCommand1 As System.Data.SqlClient.SqlCommand
	Friend WithEvents SqlDeleteCommand1 As System.Data.SqlClient.SqlCommand
	Friend WithEvents DsRoomList1 As Ch4_Cottages.dsRoomList
	Friend WithEvents dgRoom As System.Windows.Forms.DataGrid
	Friend WithEvents dgGuests As System.Windows.Forms.DataGrid
	Friend WithEvents SqlSelectCommand2 As System.Data.SqlClient.SqlCommand
	Friend WithEvents SqlInsertCommand2 As System.Data.SqlClient.SqlCommand
	Friend WithEvents SqlUpdateCommand2 As System.Data.SqlClient.SqlCommand
	Friend WithEvents SqlDeleteCommand2 As System.Data.SqlClient.SqlCommand
	Friend WithEvents daRooms As System.Data.SqlClient.SqlDataAdapter
	Friend WithEvents SqlSelectCommand3 As System.Data.SqlClient.SqlCommand
	Friend WithEvents SqlInsertCommand3 As System.Data.SqlClient.SqlCommand
	Friend WithEvents SqlUpdateCommand3 As System.Data.SqlClient.SqlCommand
	Friend WithEvents SqlDeleteCommand3 As System.Data.SqlClient.SqlCommand
	Friend WithEvents daGuests As System.Data.SqlClient.SqlDataAdapter
	Friend WithEvents DsRoomsGuests1 As Ch4_Cottages.dsRoomsGuests

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.cboRooms = New System.Windows.Forms.ComboBox
		Me.DsRoomList1 = New Ch4_Cottages.dsRoomList
		Me.dgRoom = New System.Windows.Forms.DataGrid
		Me.dgGuests = New System.Windows.Forms.DataGrid
		Me.Label1 = New System.Windows.Forms.Label
		Me.conRoomReser = New System.Data.SqlClient.SqlConnection
		Me.daRoomList = New System.Data.SqlClient.SqlDataAdapter
		Me.SqlDeleteCommand1 = New System.Data.SqlClient.SqlCommand
		Me.SqlInsertCommand1 = New System.Data.SqlClient.SqlCommand
		Me.SqlSelectCommand1 = New System.Data.SqlClient.SqlCommand
		Me.SqlUpdateCommand1 = New System.Data.SqlClient.SqlCommand
		Me.SqlSelectCommand2 = New System.Data.SqlClient.SqlCommand
		Me.SqlInsertCommand2 = New System.Data.SqlClient.SqlCommand
		Me.SqlUpdateCommand2 = New System.Data.SqlClient.SqlCommand
		Me.SqlDeleteCommand2 = New System.Data.SqlClient.SqlCommand
		Me.daRooms = New System.Data.SqlClient.SqlDataAdapter
		Me.SqlSelectCommand3 = New System.Data.SqlClient.SqlCommand
		Me.SqlInsertCommand3 = New System.Data.SqlClient.SqlCommand
		Me.SqlUpdateCommand3 = New System.Data.SqlClient.SqlCommand
		Me.SqlDeleteCommand3 = New System.Data.SqlClient.SqlCommand
		Me.daGuests = New System.Data.SqlClient.SqlDataAdapter
		Me.DsRoomsGuests1 = New Ch4_Cottages.dsRoomsGuests
		CType(Me.DsRoomList1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.dgRoom, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.dgGuests, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.DsRoomsGuests1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'cboRooms
		'
		Me.cboRooms.DataSource = Me.DsRoomList1.Tables("Rooms")
		Me.cboRooms.DisplayMember = "Room"
		Me.cboRooms.Location = New System.Drawing.Point(64, 16)
		Me.cboRooms.Name = "cboRooms"
		Me.cboRooms.Size = New System.Drawing.Size(120, 21)
		Me.cboRooms.TabIndex = 0
		Me.cboRooms.ValueMember = "Room"
		'
		'DsRoomList1
		'
		Me.DsRoomList1.DataSetName = "dsRoomList"
		Me.DsRoomList1.Locale = New System.Globalization.CultureInfo("en-US")
		'
		'dgRoom
		'
		Me.dgRoom.AllowNavigation = False
		Me.dgRoom.DataMember = ""
		Me.dgRoom.HeaderForeColor = System.Drawing.SystemColors.ControlText
		Me.dgRoom.Location = New System.Drawing.Point(8, 48)
		Me.dgRoom.Name = "dgRoom"
		Me.dgRoom.Size = New System.Drawing.Size(360, 72)
		Me.dgRoom.TabIndex = 1
		'
		'dgGuests
		'
		Me.dgGuests.DataMember = ""
		Me.dgGuests.HeaderForeColor = System.Drawing.SystemColors.ControlText
		Me.dgGuests.Location = New System.Drawing.Point(8, 136)
		Me.dgGuests.Name = "dgGuests"
		Me.dgGuests.Size = New System.Drawing.Size(360, 136)
		Me.dgGuests.TabIndex = 2
		'
		'Label1
		'
		Me.Label1.Location = New System.Drawing.Point(8, 16)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(40, 16)
		Me.Label1.TabIndex = 3
		Me.Label1.Text = "Roo&m:"
		'
		'conRoomReser
		'
		Me.conRoomReser.ConnectionString = "workstation id=dbhost.example;packet size=4096;integrated security=SSPI;data source=db" & _
		"host.example;attachdbfilename=""C:\Program Files\Microsoft SQL Server\MSSQL\Data\Cottages." & _
		"mdf"";persist security info=False;initial catalog=Cottages"
		'
		'daRoomList
		'
		Me.daRoomList.DeleteCommand = Me.SqlDeleteCommand1
		Me.daRoomList.InsertCommand = Me.SqlInsertCommand1
		Me.daRoomList.SelectCommand = Me.SqlSelectCommand1
		Me.daRoomList.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Rooms", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Room", "Room")})})
		Me.daRoomList.UpdateCommand = Me.SqlUpdateCommand1
		'
		'SqlDeleteCommand1
		'
		Me.SqlDeleteCommand1.CommandText = "DELETE FROM Rooms WHERE (Room = @Original_Room)"
		Me.SqlDeleteCommand1.Connection = Me.conRoomReser
		Me.SqlDeleteCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_Room", System.Data.SqlDbType.NChar, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Room", System.Data.DataRowVersion.Original, Nothing))
		'
		'SqlInsertCommand1
		'
		Me.SqlInsertCommand1.CommandText = "INSERT INTO Rooms(Room) VALUES (@Room); SELECT Room FROM Rooms WHERE (Room = @Room" & _
		")"
		Me.SqlInsertCommand1.Connection = Me.conRoomReser
		Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Room", System.Data.SqlDbType.NChar, 10, "Room"))
		'
		'SqlSelectCommand1
		'
		Me.SqlSelectCommand1.CommandText = "SELECT Room FROM Rooms"
		Me.SqlSelectCommand1.Connection = Me.conRoomReser
		'
		'SqlUpdateCommand1
		'
		Me.SqlUpdateCommand1.CommandText = "UPDATE Rooms SET Room = @Room WHERE (Room = @Original_Room); SELECT Room FROM Roo" & _
		"ms WHERE (Room = @Room)"
		Me.SqlUpdateCommand1.Connection = Me.conRoomReser
		Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Room", System.Data.SqlDbType.NChar, 10, "Room"))
		Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_Room", System.Data.SqlDbType.NChar, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Room", System.Data.DataRowVersion.Original, Nothing))
		'
		'SqlSelectCommand2
		'
		Me.SqlSelectCommand2.CommandText = "SELECT Room, BedCode, Jacuzzi, [Private Access], Fireplace FROM Rooms"
		Me.SqlSelectCommand2.Connection = Me.conRoomReser
		'
		'SqlInsertCommand2
		'
		Me.SqlInsertCommand2.CommandText = "INSERT INTO Rooms(Room, BedCode, Jacuzzi, [Private Access], Fireplace) VALUES (@R" & _
		"oom, @BedCode, @Jacuzzi, @Param1, @Fireplace); SELECT Room, BedCode, Jacuzzi, [Pr" & _
		"ivate Access], Fireplace FROM Rooms WHERE (Room = @Room)"
		Me.SqlInsertCommand2.Connection = Me.conRoomReser
		Me.SqlInsertCommand2.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Room", System.Data.SqlDbType.NChar, 10, "Room"))
		Me.SqlInsertCommand2.Parameters.Add(New System.Data.SqlClient.SqlParameter("@BedCode", System.Data.SqlDbType.NChar, 50, "BedCode"))
		Me.SqlInsertCommand2.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Jacuzzi", System.Data.SqlDbType.Bit, 1, "Jacuzzi"))
		Me.SqlInsertCommand2.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Param1", System.Data.SqlDbType.Bit, 1, "Private Access"))
		Me.SqlInsertCommand2.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Fireplace", System.Data.SqlDbType.Bit, 1, "Fireplace"))
		'
		'SqlUpdateCommand2
		'
		Me.SqlUpdateCommand2.CommandText = "UPDATE Rooms SET Room = @Room, BedCode = @BedCode, Jacuzzi = @Jacuzzi, [Private Ac" & _
		"cess] = @Param2, Fireplace = @Fireplace WHERE (Room = @Original_Room) AND (BedCod" & _
		"e = @Original_BedCode OR @Original_BedCode IS NULL AND BedCode IS NULL) AND (Fire" & _
		"place = @Original_Fireplace) AND (Jacuzzi = @Original_Jacuzzi) AND ([Private Acce" & _
		"ss] = @Original_Private_Access); SELECT Room, BedCode, Jacuzzi, [Private Access]," & _
		" Fireplace FROM Rooms WHERE (Room = @Room)"
		Me.SqlUpdateCommand2.Connection = Me.conRoomReser
		Me.SqlUpdateCommand2.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Room", System.Data.SqlDbType.NChar, 10, "Room"))
		Me.SqlUpdateCommand2.Parameters.Add(New System.Data.SqlClient.SqlParameter("@BedCode", System.Data.SqlDbType.NChar, 50, "BedCode"))
		Me.SqlUpdateCommand2.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Jacuzzi", System.Data.SqlDbType.Bit, 1, "Jacuzzi"))
		Me.SqlUpdateCommand2.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Param2", System.Data.SqlDbType.Bit, 1, "Private Access"))
		Me.SqlUpdateCommand2.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Fireplace", System.Data.SqlDbType.Bit, 1, "Fireplace"))
		Me.SqlUpdateCommand2.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_Room", System.Data.SqlDbType.NChar, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Room", System.Data.DataRowVersion.Original, Nothing))
		Me.SqlUpdateCommand2.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_BedCode", System.Data.SqlDbType.NChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "BedCode", System.Data.DataRowVersion.Original, Nothing))
		Me.SqlUpdateCommand2.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_Fireplace", System.Data.SqlDbType.Bit, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Fireplace", System.Data.DataRowVersion.Original, Nothing))
		Me.SqlUpdateCommand2.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_Jacuzzi", System.Data.SqlDbType.Bit, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Jacuzzi", System.Data.DataRowVersion.Original, Nothing))
		Me.SqlUpdateCommand2.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_Private_Access", System.Data.SqlDbType.Bit, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Private Access", System.Data.DataRowVersion.Original, Nothing))
		'
		'SqlDeleteCommand2
		'
		Me.SqlDeleteCommand2.CommandText = "DELETE FROM Rooms WHERE (Room = @Original_Room) AND (BedCode = @Original_BedCode " & _
		"OR @Original_BedCode IS NULL AND BedCode IS NULL) AND (Fireplace = @Original_Fir" & _
		"eplace) AND (Jacuzzi = @Original_Jacuzzi) AND ([Private Access] = @Original_Priva" & _
		"te_Access)"
		Me.SqlDeleteCommand2.Connection = Me.conRoomReser
		Me.SqlDeleteCommand2.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_Room", System.Data.SqlDbType.NChar, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Room", System.Data.DataRowVersion.Original, Nothing))
		Me.SqlDeleteCommand2.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_BedCode", System.Data.SqlDbType.NChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "BedCode", System.Data.DataRowVersion.Original, Nothing))
		Me.SqlDeleteCommand2.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_Fireplace", System.Data.SqlDbType.Bit, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Fireplace", System.Data.DataRowVersion.Original, Nothing))
		Me.SqlDeleteCommand2.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_Jacuzzi", System.Data.SqlDbType.Bit, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Jacuzzi", System.Data.DataRowVersion.Original, Nothing))
		Me.SqlDeleteCommand2.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_Private_Access", System.Data.SqlDbType.Bit, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Private Access", System.Data.DataRowVersion.Original, Nothing))
		'
		'daRooms
		'
		Me.daRooms.DeleteCommand = Me.SqlDeleteCommand2
		Me.daRooms.InsertCommand = Me.SqlInsertCommand2
		Me.daRooms.SelectCommand = Me.SqlSelectCommand2
		Me.daRooms.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Rooms", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Room", "Room"), New System.Data.Common.DataColumnMapping("BedCode", "BedCode"), New System.Data.Common.DataColumnMapping("Jacuzzi", "Jacuzzi"), New System.Data.Common.DataColumnMapping("Private Access", "Private Access"), New System.Data.Common.DataColumnMapping("Fireplace", "Fireplace")})})
		Me.daRooms.UpdateCommand = Me.SqlUpdateCommand2
		'
		'SqlSelectCommand3
		'
		Me.SqlSelectCommand3.CommandText = "SELECT [Last Name], [First Name], Street, City, State, Zip, Phone, email, [Last V" & _
		"isit Date], Room FROM Guests"
		Me.SqlSelectCommand3.Connection = Me.conRoomReser
		'
		'SqlInsertCommand3
		'
		Me.SqlInsertCommand3.CommandText = "INSERT INTO Guests([Last Name], [First Name], Street, City, State, Zip, Phone, em" & _
		"ail, [Last Visit Date], Room) VALUES (@Param1, @Param2, @Street, @City, @State, @" & _
		"Zip, @Phone, @email, @Param3, @Room); SELECT [Last Name], [First Name], Street, C" & _
		"ity, State, Zip, Phone, email, [Last Visit Date], Room FROM Guests WHERE (Phone =" & _
		" @Phone)"
		Me.SqlInsertCommand3.Connection = Me.conRoomReser
		Me.SqlInsertCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Param1", System.Data.SqlDbType.NChar, 15, "Last Name"))
		Me.SqlInsertCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Param2", System.Data.SqlDbType.NChar, 25, "First Name"))
		Me.SqlInsertCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Street", System.Data.SqlDbType.NChar, 50, "Street"))
		Me.SqlInsertCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@City", System.Data.SqlDbType.NChar, 25, "City"))
		Me.SqlInsertCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@State", System.Data.SqlDbType.NChar, 2, "State"))
		Me.SqlInsertCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Zip", System.Data.SqlDbType.NChar, 10, "Zip"))
		Me.SqlInsertCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Phone", System.Data.SqlDbType.NChar, 12, "Phone"))
		Me.SqlInsertCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@email", System.Data.SqlDbType.NChar, 30, "email"))
		Me.SqlInsertCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Param3", System.Data.SqlDbType.NChar, 50, "Last Visit Date"))
		Me.SqlInsertCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Room", System.Data.SqlDbType.NChar, 50, "Room"))
		'
		'SqlUpdateCommand3
		'
		Me.SqlUpdateCommand3.CommandText = "UPDATE Guests SET [Last Name] = @Param4, [First Name] = @Param5, Street = @Street" & _
		", City = @City, State = @State, Zip = @Zip, Phone = @Phone, email = @email, [Las" & _
		"t Visit Date] = @Param6, Room = @Room WHERE (Phone = @Original_Phone) AND (City " & _
		"= @Original_City OR @Original_City IS NULL AND City IS NULL) AND ([First Name] =" & _
		" @Original_First_Name OR @Original_First_Name IS NULL AND [First Name] IS NULL) " & _
		"AND ([Last Name] = @Original_Last_Name OR @Original_Last_Name IS NULL AND [Last N" & _
		"ame] IS NULL) AND ([Last Visit Date] = @Original_Last_Visit_Date OR @Original_La" & _
		"st_Visit_Date IS NULL AND [Last Visit Date] IS NULL) AND (Room = @Original_Room O" & _
		"R @Original_Room IS NULL AND Room IS NULL) AND (State = @Original_State OR @Origi" & _
		"nal_State IS NULL AND State IS NULL) AND (Street = @Original_Street OR @Original_" & _
		"Street IS NULL AND Street IS NULL) AND (Zip = @Original_Zip OR @Original_Zip IS N" & _
		"ULL AND Zip IS NULL) AND (email = @Original_email OR @Original_email IS NULL AND" & _
		" email IS NULL); SELECT [Last Name], [First Name], Street, City, State, Zip, Phon" & _
		"e, email, [Last Visit Date], Room FROM Guests WHERE (Phone = @Phone)"
		Me.SqlUpdateCommand3.Connection = Me.conRoomReser
		Me.SqlUpdateCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Param4", System.Data.SqlDbType.NChar, 15, "Last Name"))
		Me.SqlUpdateCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Param5", System.Data.SqlDbType.NChar, 25, "First Name"))
		Me.SqlUpdateCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Street", System.Data.SqlDbType.NChar, 50, "Street"))
		Me.SqlUpdateCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@City", System.Data.SqlDbType.NChar, 25, "City"))
		Me.SqlUpdateCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@State", System.Data.SqlDbType.NChar, 2, "State"))
		Me.SqlUpdateCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Zip", System.Data.SqlDbType.NChar, 10, "Zip"))
		Me.SqlUpdateCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Phone", System.Data.SqlDbType.NChar, 12, "Phone"))
		Me.SqlUpdateCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@email", System.Data.SqlDbType.NChar, 30, "email"))
		Me.SqlUpdateCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Param6", System.Data.SqlDbType.NChar, 50, "Last Visit Date"))
		Me.SqlUpdateCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Room", System.Data.SqlDbType.NChar, 50, "Room"))
		Me.SqlUpdateCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_Phone", System.Data.SqlDbType.NChar, 12, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Phone", System.Data.DataRowVersion.Original, Nothing))
		Me.SqlUpdateCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_City", System.Data.SqlDbType.NChar, 25, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "City", System.Data.DataRowVersion.Original, Nothing))
		Me.SqlUpdateCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_First_Name", System.Data.SqlDbType.NChar, 25, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "First Name", System.Data.DataRowVersion.Original, Nothing))
		Me.SqlUpdateCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_Last_Name", System.Data.SqlDbType.NChar, 15, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Last Name", System.Data.DataRowVersion.Original, Nothing))
		Me.SqlUpdateCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_Last_Visit_Date", System.Data.SqlDbType.NChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Last Visit Date", System.Data.DataRowVersion.Original, Nothing))
		Me.SqlUpdateCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_Room", System.Data.SqlDbType.NChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Room", System.Data.DataRowVersion.Original, Nothing))
		Me.SqlUpdateCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_State", System.Data.SqlDbType.NChar, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "State", System.Data.DataRowVersion.Original, Nothing))
		Me.SqlUpdateCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_Street", System.Data.SqlDbType.NChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Street", System.Data.DataRowVersion.Original, Nothing))
		Me.SqlUpdateCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_Zip", System.Data.SqlDbType.NChar, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Zip", System.Data.DataRowVersion.Original, Nothing))
		Me.SqlUpdateCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_email", System.Data.SqlDbType.NChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "email", System.Data.DataRowVersion.Original, Nothing))
		'
		'SqlDeleteCommand3
		'
		Me.SqlDeleteCommand3.CommandText = "DELETE FROM Guests WHERE (Phone = @Original_Phone) AND (City = @Original_City OR " & _
		"@Original_City IS NULL AND City IS NULL) AND ([First Name] = @Original_First_Nam" & _
		"e OR @Original_First_Name IS NULL AND [First Name] IS NULL) AND ([Last Name] = @O" & _
		"riginal_Last_Name OR @Original_Last_Name IS NULL AND [Last Name] IS NULL) AND ([" & _
		"Last Visit Date] = @Original_Last_Visit_Date OR @Original_Last_Visit_Date IS NULL" & _
		" AND [Last Visit Date] IS NULL) AND (Room = @Original_Room OR @Original_Room IS N" & _
		"ULL AND Room IS NULL) AND (State = @Original_State OR @Original_State IS NULL AND" & _
		" State IS NULL) AND (Street = @Original_Street OR @Original_Street IS NULL AND St" & _
		"reet IS NULL) AND (Zip = @Original_Zip OR @Original_Zip IS NULL AND Zip IS NULL) " & _
		"AND (email = @Original_email OR @Original_email IS NULL AND email IS NULL)"
		Me.SqlDeleteCommand3.Connection = Me.conRoomReser
		Me.SqlDeleteCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_Phone", System.Data.SqlDbType.NChar, 12, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Phone", System.Data.DataRowVersion.Original, Nothing))
		Me.SqlDeleteCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_City", System.Data.SqlDbType.NChar, 25, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "City", System.Data.DataRowVersion.Original, Nothing))
		Me.SqlDeleteCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_First_Name", System.Data.SqlDbType.NChar, 25, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "First Name", System.Data.DataRowVersion.Original, Nothing))
		Me.SqlDeleteCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_Last_Name", System.Data.SqlDbType.NChar, 15, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Last Name", System.Data.DataRowVersion.Original, Nothing))
		Me.SqlDeleteCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_Last_Visit_Date", System.Data.SqlDbType.NChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Last Visit Date", System.Data.DataRowVersion.Original, Nothing))
		Me.SqlDeleteCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_Room", System.Data.SqlDbType.NChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Room", System.Data.DataRowVersion.Original, Nothing))
		Me.SqlDeleteCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_State", System.Data.SqlDbType.NChar, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "State", System.Data.DataRowVersion.Original, Nothing))
		Me.SqlDeleteCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_Street", System.Data.SqlDbType.NChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Street", System.Data.DataRowVersion.Original, Nothing))
		Me.SqlDeleteCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_Zip", System.Data.SqlDbType.NChar, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Zip", System.Data.DataRowVersion.Original, Nothing))
		Me.SqlDeleteCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_email", System.Data.SqlDbType.NChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "email", System.Data.DataRowVersion.Original, Nothing))
		'
		'daGuests
		'
		Me.daGuests.DeleteCommand = Me.SqlDeleteCommand3
		Me.daGuests.InsertCommand = Me.SqlInsertCommand3
		Me.daGuests.SelectCommand = Me.SqlSelectCommand3
		Me.daGuests.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Guests", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Last Name", "Last Name"), New System.Data.Common.DataColumnMapping("First Name", "First Name"), New System.Data.Common.DataColumnMapping("Street", "Street"), New System.Data.Common.DataColumnMapping("City", "City"), New System.Data.Common.DataColumnMapping("State", "State"), New System.Data.Common.DataColumnMapping("Zip", "Zip"), New System.Data.Common.DataColumnMapping("Phone", "Phone"), New System.Data.Common.DataColumnMapping("email", "email"), New System.Data.Common.DataColumnMapping("Last Visit Date", "Last Visit Date"), New System.Data.Common.DataColumnMapping("Room", "Room")})})
		Me.daGuests.UpdateCommand = Me.SqlUpdateCommand3
		'
		'DsRoomsGuests1
		'
		Me.DsRoomsGuests1.DataSetName = "dsRoomsGuests"
		Me.DsRoomsGuests1.Locale = New System.Globalization.CultureInfo("en-US")
		'
		'frmReservations
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.ClientSize = New System.Drawing.Size(376, 302)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.dgGuests)
		Me.Controls.Add(Me.dgRoom)
		Me.Controls.Add(Me.cboRooms)
		Me.Name = "frmReservations"
		Me.Text = "Room Reservations"
		CType(Me.DsRoomList1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.dgRoom, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.dgGuests, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.DsRoomsGuests1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub

End Class
