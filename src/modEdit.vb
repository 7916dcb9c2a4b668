#Region "Imports"
Imports Switchex.modServer
#End Region

Module modEdit

#Region "Server Editing Code"

    ''' <summary>
    ''' Saves an edit of the selected server. Old values are read from the selected grid row and new
    ''' ones from frmEditServer's text boxes.
    ''' </summary>
    Sub sEdit_dgvServer()
        Dim ADODataConnection As ADODB.Connection
        Dim ADODataConnect As String

        ADODataConnect = _
            "Provider=Microsoft.Jet.OLEDB.4.0;" & _
            "Data Source=" & Application.StartupPath & "\WoWServer.mdb;" & _
            "Persist Security Info=False"

        ADODataConnection = New ADODB.Connection
        With ADODataConnection
            .ConnectionString = ADODataConnect
            .Open()
        End With

        ' The delete must run before the add. The delete matches the row's values, so adding first
        ' and then deleting would also remove the new row whenever nothing was changed.
        Call sDelete()
        Call sAdd()

        ADODataConnection.Close()
    End Sub
#End Region

#Region "Server Deleting Code"
    Private Sub sDelete()
        '###############################################################################
        'This routine removes a record from the datatable and ADO recordset.
        '###############################################################################

        ' Selecting the current row makes SelectedRows(0) the row that has focus, even if nothing
        ' was selected by the user.
        frmMain.dgvServer.CurrentRow.Selected = True
        Dim strOriginalName As String = frmMain.dgvServer.SelectedRows(0).Cells(0).Value

        Dim ADODataConnection As ADODB.Connection
        Dim ADODataConnect As String

        ADODataConnect = _
            "Provider=Microsoft.Jet.OLEDB.4.0;" & _
            "Data Source=" & Application.StartupPath & "\WoWServer.mdb;" & _
            "Persist Security Info=False"

        ADODataConnection = New ADODB.Connection
        With ADODataConnection
            .ConnectionString = ADODataConnect
            .Open()
        End With

        'The line below contains the SQL statement which will do the database update
        Dim ADODatabaseUpdateSQLDelete As String
        ADODatabaseUpdateSQLDelete = ""
        ADODatabaseUpdateSQLDelete = ADODatabaseUpdateSQLDelete & "DELETE * "
        ADODatabaseUpdateSQLDelete = ADODatabaseUpdateSQLDelete & "FROM ServerInfo "

        'This is the search criteria as held in the datagrid.
        'The current row is used to find the first cell (containing the server name) and search for this value.
        'This value is then matched within the table and deleted accordingly.
        ADODatabaseUpdateSQLDelete = ADODatabaseUpdateSQLDelete & "WHERE ServerName = '" & Replace(strOriginalName, "'", "''") & "'"
        ' The row's other five values must match too, so another server with the same name stays.
        ADODatabaseUpdateSQLDelete = ADODatabaseUpdateSQLDelete & " AND ServerPath = ? AND ServerWebsite = ? AND ServerPatch = ? AND ServerRating = ? AND ServerNotes = ?"

        ' Doubling each quote keeps a name with an apostrophe a valid literal, e.g. Bob's becomes
        ' 'Bob''s'. The other values go in as parameters, in the order of the conditions.
        Dim ADOCommand As New ADODB.Command
        ADOCommand.ActiveConnection = ADODataConnection
        ADOCommand.CommandText = ADODatabaseUpdateSQLDelete
        With frmMain.dgvServer.SelectedRows(0)
            ADOCommand.Execute(, New Object() {.Cells(1).Value, .Cells(2).Value, .Cells(3).Value, .Cells(4).Value, .Cells(5).Value})
        End With

        ADODataConnection.Close()

    End Sub
#End Region

#Region "Server Adding Code"
    Private Sub sAdd()
        Dim ADODataConnection As ADODB.Connection
        Dim ADODataConnect As String

        Dim strName = frmEditServer.txtName.Text
        Dim strIP = frmEditServer.txtIP.Text
        Dim strWebsite = frmEditServer.txtWebsite.Text
        Dim strRating = frmEditServer.txtRating.Text

        ADODataConnect = _
            "Provider=Microsoft.Jet.OLEDB.4.0;" & _
            "Data Source=" & Application.StartupPath & "\WoWServer.mdb;" & _
            "Persist Security Info=False"

        ADODataConnection = New ADODB.Connection
        With ADODataConnection
            .ConnectionString = ADODataConnect
            .Open()
        End With

        'The line below contains the SQL statement which will do the database update
        Dim ADODatabaseUpdateSQLADD As String
        ADODatabaseUpdateSQLADD = ""
        ADODatabaseUpdateSQLADD = ADODatabaseUpdateSQLADD & "INSERT INTO ServerInfo (ServerName, ServerPath, ServerWebsite, ServerRating, ServerPatch, ServerNotes) "
        ' Each edited value has its quotes doubled, as in the delete. Patch and notes can't be
        ' edited: the row keeps those of the selected grid row, which go in as parameters.
        ADODatabaseUpdateSQLADD = ADODatabaseUpdateSQLADD & "VALUES ('" & Replace(strName, "'", "''") & "', '" & Replace(strIP, "'", "''") & "' , '" & Replace(strWebsite, "'", "''") & "', '" & Replace(strRating, "'", "''") & "', ?, ?)"

        Dim ADOCommand As New ADODB.Command
        ADOCommand.ActiveConnection = ADODataConnection
        ADOCommand.CommandText = ADODatabaseUpdateSQLADD
        ADOCommand.Execute(, New Object() {frmMain.dgvServer.SelectedRows(0).Cells(3).Value, frmMain.dgvServer.SelectedRows(0).Cells(5).Value})

        ADODataConnection.Close()
        ADODataConnection = Nothing

        ' sRefresh reloads the grid from the table so the edited row shows up.
        sRefresh()
    End Sub
#End Region


End Module
