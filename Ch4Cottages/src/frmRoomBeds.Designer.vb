Partial Class frmRoomBeds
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents conRoomBeds As System.Data.SqlClient.SqlConnection
    Friend WithEvents daRooms As System.Data.SqlClient.SqlDataAdapter
    Friend WithEvents SqlSelectCommand2 As System.Data.SqlClient.SqlCommand
    Friend WithEvents SqlInsertCommand2 As System.Data.SqlClient.SqlCommand
    Friend WithEvents SqlUpdateCommand2 As System.Data.SqlClient.SqlCommand
    Friend WithEvents SqlDeleteCommand2 As System.Data.SqlClient.SqlCommand
    Friend WithEvents daBeds As System.Data.SqlClient.SqlDataAdapter
    Friend WithEvents SqlSelectCommand1 As System.Data.SqlClient.SqlCommand
    Friend WithEvents SqlInsertCommand1 As System.Data.SqlClient.SqlCommand
    Friend WithEvents SqlUpdateCommand1 As System.Data.SqlClient.SqlCommand
    Friend WithEvents SqlDeleteCommand1 As System.Data.SqlClient.SqlCommand
    Friend WithEvents DsRoomBeds1 As dsRoomBeds
    Friend WithEvents dgRoomBeds As System.Windows.Forms.DataGrid
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.conRoomBeds = New System.Data.SqlClient.SqlConnection()
        Me.daRooms = New System.Data.SqlClient.SqlDataAdapter()
        Me.SqlDeleteCommand1 = New System.Data.SqlClient.SqlCommand()
        Me.SqlInsertCommand1 = New System.Data.SqlClient.SqlCommand()
        Me.SqlSelectCommand1 = New System.Data.SqlClient.SqlCommand()
        Me.SqlUpdateCommand1 = New System.Data.SqlClient.SqlCommand()
        Me.SqlSelectCommand2 = New System.Data.SqlClient.SqlCommand()
        Me.SqlInsertCommand2 = New System.Data.SqlClient.SqlCommand()
        Me.SqlUpdateCommand2 = New System.Data.SqlClient.SqlCommand()
        Me.SqlDeleteCommand2 = New System.Data.SqlClient.SqlCommand()
        Me.daBeds = New System.Data.SqlClient.SqlDataAdapter()
        Me.DsRoomBeds1 = New Ch4_Cottages.dsRoomBeds()
        Me.dgRoomBeds = New System.Windows.Forms.DataGrid()
        CType(Me.DsRoomBeds1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgRoomBeds, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'conRoomBeds
        '
        Me.conRoomBeds.ConnectionString = "workstation id=dbserver.example;packet size=4096;integrated security=SSPI;data source=db" & _
        "server.example;attachdbfilename=""C:\Program Files\Microsoft SQL Server\MSSQL\Data\Cottages.mdf" & _
        """;persist security info=False;initial catalog=Cottages"
        '
        'daRooms
        '
        Me.daRooms.DeleteCommand = Me.SqlDeleteCommand1
        Me.daRooms.InsertCommand = Me.SqlInsertCommand1
        Me.daRooms.SelectCommand = Me.SqlSelectCommand1
        Me.daRooms.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Rooms", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Room", "Room"), New System.Data.Common.DataColumnMapping("BedCode", "BedCode"), New System.Data.Common.DataColumnMapping("Jacuzzi", "Jacuzzi"), New System.Data.Common.DataColumnMapping("Private Access", "Private Access"), New System.Data.Common.DataColumnMapping("Fireplace", "Fireplace")})})
        Me.daRooms.UpdateCommand = Me.SqlUpdateCommand1
        '
        'SqlDeleteCommand1
        '
        Me.SqlDeleteCommand1.CommandText = "DELETE FROM Rooms WHERE (Room = @Original_Room) AND (BedCode = @Original_BedCode " & _
        "OR @Original_BedCode IS NULL AND BedCode IS NULL) AND (Fireplace = @Original_Fir" & _
        "eplace) AND (Jacuzzi = @Original_Jacuzzi) AND ([Private Access] = @Original_Priv" & _
        "ate_Access)"
        Me.SqlDeleteCommand1.Connection = Me.conRoomBeds
        Me.SqlDeleteCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_Room", System.Data.SqlDbType.VarChar, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Room", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlDeleteCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_BedCode", System.Data.SqlDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "BedCode", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlDeleteCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_Fireplace", System.Data.SqlDbType.Bit, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Fireplace", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlDeleteCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_Jacuzzi", System.Data.SqlDbType.Bit, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Jacuzzi", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlDeleteCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_Private_Access", System.Data.SqlDbType.Bit, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Private Access", System.Data.DataRowVersion.Original, Nothing))
        '
        'SqlInsertCommand1
        '
        Me.SqlInsertCommand1.CommandText = "INSERT INTO Rooms(Room, BedCode, Jacuzzi, [Private Access], Fireplace) VALUES (@R" & _
        "oom, @BedCode, @Jacuzzi, @Param1, @Fireplace); SELECT Room, BedCode, Jacuzzi, [Pr" & _
        "ivate Access], Fireplace FROM Rooms WHERE (Room = @Room)"
        Me.SqlInsertCommand1.Connection = Me.conRoomBeds
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Room", System.Data.SqlDbType.VarChar, 10, "Room"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@BedCode", System.Data.SqlDbType.VarChar, 50, "BedCode"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Jacuzzi", System.Data.SqlDbType.Bit, 1, "Jacuzzi"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Param1", System.Data.SqlDbType.Bit, 1, "Private Access"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Fireplace", System.Data.SqlDbType.Bit, 1, "Fireplace"))
        '
        'SqlSelectCommand1
        '
        Me.SqlSelectCommand1.CommandText = "SELECT Room, BedCode, Jacuzzi, [Private Access], Fireplace FROM Rooms"
        Me.SqlSelectCommand1.Connection = Me.conRoomBeds
        '
        'SqlUpdateCommand1
        '
        Me.SqlUpdateCommand1.CommandText = "UPDATE Rooms SET Room = @Room, BedCode = @BedCode, Jacuzzi = @Jacuzzi, [Private A" & _
        "ccess] = @Param2, Fireplace = @Fireplace WHERE (Room = @Original_Room) AND (BedCo" & _
        "de = @Original_BedCode OR @Original_BedCode IS NULL AND BedCode IS NULL) AND (Fir" & _
        "eplace = @Original_Fireplace) AND (Jacuzzi = @Original_Jacuzzi) AND ([Private Acc" & _
        "ess] = @Original_Private_Access); SELECT Room, BedCode, Jacuzzi, [Private Access]" & _
        ", Fireplace FROM Rooms WHERE (Room = @Room)"
        Me.SqlUpdateCommand1.Connection = Me.conRoomBeds
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Room", System.Data.SqlDbType.VarChar, 10, "Room"))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@BedCode", System.Data.SqlDbType.VarChar, 50, "BedCode"))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Jacuzzi", System.Data.SqlDbType.Bit, 1, "Jacuzzi"))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Param2", System.Data.SqlDbType.Bit, 1, "Private Access"))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Fireplace", System.Data.SqlDbType.Bit, 1, "Fireplace"))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_Room", System.Data.SqlDbType.VarChar, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Room", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_BedCode", System.Data.SqlDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "BedCode", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_Fireplace", System.Data.SqlDbType.Bit, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Fireplace", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_Jacuzzi", System.Data.SqlDbType.Bit, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Jacuzzi", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_Private_Access", System.Data.SqlDbType.Bit, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Private Access", System.Data.DataRowVersion.Original, Nothing))
        '
        'SqlSelectCommand2
        '
        Me.SqlSelectCommand2.CommandText = "SELECT BedType, BedCode, WeekendRate, WeekdayRate FROM Beds"
        Me.SqlSelectCommand2.Connection = Me.conRoomBeds
        '
        'SqlInsertCommand2
        '
        Me.SqlInsertCommand2.CommandText = "INSERT INTO Beds(BedType, BedCode, WeekendRate, WeekdayRate) VALUES (@BedType, @B" & _
        "edCode, @WeekendRate, @WeekdayRate); SELECT BedType, BedCode, WeekendRate, Weekd" & _
        "ayRate FROM Beds WHERE (BedType = @BedType)"
        Me.SqlInsertCommand2.Connection = Me.conRoomBeds
        Me.SqlInsertCommand2.Parameters.Add(New System.Data.SqlClient.SqlParameter("@BedType", System.Data.SqlDbType.VarChar, 10, "BedType"))
        Me.SqlInsertCommand2.Parameters.Add(New System.Data.SqlClient.SqlParameter("@BedCode", System.Data.SqlDbType.VarChar, 50, "BedCode"))
        Me.SqlInsertCommand2.Parameters.Add(New System.Data.SqlClient.SqlParameter("@WeekendRate", System.Data.SqlDbType.Money, 8, "WeekendRate"))
        Me.SqlInsertCommand2.Parameters.Add(New System.Data.SqlClient.SqlParameter("@WeekdayRate", System.Data.SqlDbType.Money, 8, "WeekdayRate"))
        '
        'SqlUpdateCommand2
        '
        Me.SqlUpdateCommand2.CommandText = "UPDATE Beds SET BedType = @BedType, BedCode = @BedCode, WeekendRate = @WeekendRat" & _
        "e, WeekdayRate = @WeekdayRate WHERE (BedType = @Original_BedType) AND (BedCode = " & _
        "@Original_BedCode OR @Original_BedCode IS NULL AND BedCode IS NULL) AND (WeekdayR" & _
        "ate = @Original_WeekdayRate OR @Original_WeekdayRate IS NULL AND WeekdayRate IS N" & _
        "ULL) AND (WeekendRate = @Original_WeekendRate OR @Original_WeekendRate IS NULL AN" & _
        "D WeekendRate IS NULL); SELECT BedType, BedCode, WeekendRate, WeekdayRate FROM Be" & _
        "ds WHERE (BedType = @BedType)"
        Me.SqlUpdateCommand2.Connection = Me.conRoomBeds
        Me.SqlUpdateCommand2.Parameters.Add(New System.Data.SqlClient.SqlParameter("@BedType", System.Data.SqlDbType.VarChar, 10, "BedType"))
        Me.SqlUpdateCommand2.Parameters.Add(New System.Data.SqlClient.SqlParameter("@BedCode", System.Data.SqlDbType.VarChar, 50, "BedCode"))
        Me.SqlUpdateCommand2.Parameters.Add(New System.Data.SqlClient.SqlParameter("@WeekendRate", System.Data.SqlDbType.Money, 8, "WeekendRate"))
        Me.SqlUpdateCommand2.Parameters.Add(New System.Data.SqlClient.SqlParameter("@WeekdayRate", System.Data.SqlDbType.Money, 8, "WeekdayRate"))
        Me.SqlUpdateCommand2.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_BedType", System.Data.SqlDbType.VarChar, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "BedType", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlUpdateCommand2.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_BedCode", System.Data.SqlDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "BedCode", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlUpdateCommand2.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_WeekdayRate", System.Data.SqlDbType.Money, 8, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "WeekdayRate", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlUpdateCommand2.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_WeekendRate", System.Data.SqlDbType.Money, 8, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "WeekendRate", System.Data.DataRowVersion.Original, Nothing))
        '
        'SqlDeleteCommand2
        '
        Me.SqlDeleteCommand2.CommandText = "DELETE FROM Beds WHERE (BedType = @Original_BedType) AND (BedCode = @Original_Bed" & _
        "Code OR @Original_BedCode IS NULL AND BedCode IS NULL) AND (WeekdayRate = @Origin" & _
        "al_WeekdayRate OR @Original_WeekdayRate IS NULL AND WeekdayRate IS NULL) AND (Wee" & _
        "kendRate = @Original_WeekendRate OR @Original_WeekendRate IS NULL AND WeekendRate" & _
        " IS NULL)"
        Me.SqlDeleteCommand2.Connection = Me.conRoomBeds
        Me.SqlDeleteCommand2.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_BedType", System.Data.SqlDbType.VarChar, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "BedType", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlDeleteCommand2.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_BedCode", System.Data.SqlDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "BedCode", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlDeleteCommand2.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_WeekdayRate", System.Data.SqlDbType.Money, 8, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "WeekdayRate", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlDeleteCommand2.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_WeekendRate", System.Data.SqlDbType.Money, 8, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "WeekendRate", System.Data.DataRowVersion.Original, Nothing))
        '
        'daBeds
        '
        Me.daBeds.DeleteCommand = Me.SqlDeleteCommand2
        Me.daBeds.InsertCommand = Me.SqlInsertCommand2
        Me.daBeds.SelectCommand = Me.SqlSelectCommand2
        Me.daBeds.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Beds", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("BedType", "BedType"), New System.Data.Common.DataColumnMapping("BedCode", "BedCode"), New System.Data.Common.DataColumnMapping("WeekendRate", "WeekendRate"), New System.Data.Common.DataColumnMapping("WeekdayRate", "WeekdayRate")})})
        Me.daBeds.UpdateCommand = Me.SqlUpdateCommand2
        '
        'DsRoomBeds1
        '
        Me.DsRoomBeds1.DataSetName = "dsRoomBeds"
        Me.DsRoomBeds1.Locale = New System.Globalization.CultureInfo("en-US")
        '
        'dgRoomBeds
        '
        Me.dgRoomBeds.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgRoomBeds.DataMember = "Beds"
        Me.dgRoomBeds.DataSource = Me.DsRoomBeds1
        Me.dgRoomBeds.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.dgRoomBeds.Location = New System.Drawing.Point(0, 0)
        Me.dgRoomBeds.Name = "dgRoomBeds"
        Me.dgRoomBeds.Size = New System.Drawing.Size(376, 192)
        Me.dgRoomBeds.TabIndex = 0
        '
        'frmRoomBeds
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(376, 190)
        Me.Controls.Add(Me.dgRoomBeds)
        Me.Name = "frmRoomBeds"
        Me.Text = "Room Beds"
        CType(Me.DsRoomBeds1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgRoomBeds, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
