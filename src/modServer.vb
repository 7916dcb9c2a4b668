' Stores the server grid's sort order and column widths, and the main window's size, in
' WoWServer.mdb next to the executable, and fills the current realm and patch boxes. Each routine
' opens its own Jet connection, runs one query or update, and closes it. sRefresh first calls
' sLoadSorting, which empties the dataset, reads the saved sort into the two module fields and
' sets the option radio buttons; it then labels the columns, refills the dataset and sorts with
' those fields. The change routines run UPDATE statements with no WHERE clause, while the load
' routines read only the first row of each table. sCurrentRealm and sCurrentPatch take a file path
' from the WoWPath table and show text taken from that file.
Imports IWshRuntimeLibrary
Module modServer
    ''' <summary>
    ''' Column index of the saved sort, set by sLoadSorting and read by sRefresh; it is 0, the Name
    ''' column, until the table has been read.
    ''' </summary>
    Dim intColumn As Integer
    ''' <summary>
    ''' Saved sort direction, 1 for ascending and 2 for descending; sRefresh leaves the grid
    ''' unsorted for any other value.
    ''' </summary>
    Dim intOrder As Integer

    ''' <summary>
    ''' sAdd in modEdit calls this after changing the table, so the grid reloads from the database
    ''' with the saved sort applied again.
    ''' </summary>
    Public Sub sRefresh()
        'This routine is called to refresh the datamodel and also to change the headers so they are easier to read.

        'Load sorting
        Call sLoadSorting()

        ' This index layout (0 Name, 1 IP, 2 Website, 3 Patch, 4 Rating, 5 Notes) is the one
        ' sChangeSorting and sLoadSorting map to radio buttons, and the one the width routines
        ' store as Column0 to Column5.
        frmMain.dgvServer.Columns(0).HeaderText = "Name"
        frmMain.dgvServer.Columns(1).HeaderText = "Connection IP"
        frmMain.dgvServer.Columns(2).HeaderText = "Website"
        frmMain.dgvServer.Columns(3).HeaderText = "Patch Number"
        frmMain.dgvServer.Columns(4).HeaderText = "Rating"
        frmMain.dgvServer.Columns(5).HeaderText = "Notes"

        'Everything should be read only.
        frmMain.dgvServer.Columns(0).ReadOnly = True
        frmMain.dgvServer.Columns(1).ReadOnly = True
        frmMain.dgvServer.Columns(2).ReadOnly = True
        frmMain.dgvServer.Columns(3).ReadOnly = True
        frmMain.dgvServer.Columns(4).ReadOnly = True
        frmMain.dgvServer.Columns(5).ReadOnly = True

        ' The dataset needs to be refreshed each time, and before it is sorted: Mono's grid sorts the
        ' rows it holds, so a sort made before the fill is lost.
        'Table refresh.
        frmMain.ServerInfoTableAdapter.Fill(frmMain.ServerInfoDataSet.ServerInfo)

        ' intColumn is used directly as the column index; for example, intColumn 4 with intOrder 2
        ' sorts by Rating, descending.
        If intOrder = 1 Then
            frmMain.dgvServer.Sort(frmMain.dgvServer.Columns(intColumn), ComponentModel.ListSortDirection.Ascending)
        ElseIf intOrder = 2 Then
            frmMain.dgvServer.Sort(frmMain.dgvServer.Columns(intColumn), ComponentModel.ListSortDirection.Descending)
        End If
    End Sub

    '############################################################################################################
    '                             Sorting codes, as well as changing and reading data.
    '############################################################################################################

    Sub sChangeSorting()
        ' A failing statement is skipped and the next one runs. If the database can't be opened,
        ' the UPDATE fails too, but the grid is still sorted at the end.
        On Error Resume Next
        Dim ADODataConnection As ADODB.Connection
        Dim ADODataConnect As String
        Dim intSorting, intOrderID As Integer

        ADODataConnect = _
            "Provider=Microsoft.Jet.OLEDB.4.0;" & _
            "Data Source=" & Application.StartupPath & "\WoWServer.mdb;" & _
            "Persist Security Info=False"

        ADODataConnection = New ADODB.Connection
        With ADODataConnection
            .ConnectionString = ADODataConnect
            .Open()
        End With

        ' If neither direction button is checked, intOrderID stays 0; that 0 is saved, and no sort
        ' is applied below.
        If frmOptions.rdoAscend.Checked = True Then
            intOrderID = 1
        ElseIf frmOptions.rdoDescend.Checked = True Then
            intOrderID = 2
        End If

        ' The buttons are tested in a different order from the indexes. Patch maps to 3 and Rating
        ' to 4, matching the headers in sRefresh and the reverse mapping in sLoadSorting.
        If frmOptions.rdoName.Checked = True Then
            intSorting = 0
        ElseIf frmOptions.rdoPath.Checked = True Then
            intSorting = 1
        ElseIf frmOptions.rdoWebsite.Checked = True Then
            intSorting = 2
        ElseIf frmOptions.rdoRating.Checked = True Then
            intSorting = 4
        ElseIf frmOptions.rdoNotes.Checked = True Then
            intSorting = 5
        ElseIf frmOptions.rdoPatch.Checked = True Then
            intSorting = 3
        End If



        'Saves to database
        Dim ADODatabaseUpdateSQL As String
        ADODatabaseUpdateSQL = ""
        ' With no WHERE clause, every row of DatagridOptions receives the values, and sLoadSorting
        ' reads the first one. Both values are integers set in this routine, so no quoting is
        ' needed.
        ADODatabaseUpdateSQL = ADODatabaseUpdateSQL & "UPDATE `DatagridOptions` "
        ADODatabaseUpdateSQL = ADODatabaseUpdateSQL & "SET `SortColumn` = " & intSorting & ", `SortOrder` = " & intOrderID

        ADODataConnection.Execute(ADODatabaseUpdateSQL)
        ADODataConnection.Close()

        ' Sorting here shows the change at once. This routine doesn't set intColumn or intOrder,
        ' so sRefresh picks up the new choice only because sLoadSorting reads it back from the
        ' table.
        If intOrderID = 1 Then
            frmMain.dgvServer.Sort(frmMain.dgvServer.Columns(intSorting), ComponentModel.ListSortDirection.Ascending)
        ElseIf intOrderID = 2 Then
            frmMain.dgvServer.Sort(frmMain.dgvServer.Columns(intSorting), ComponentModel.ListSortDirection.Descending)
        End If
    End Sub

    Sub sLoadSorting()
        ' If the table has no rows, reading Fields fails and is skipped, so intColumn and intOrder
        ' keep their earlier values.
        On Error Resume Next

        Dim ADODataConnect As String
        Dim ADORecordSet As ADODB.Recordset
        Dim ADODataConnection As ADODB.Connection
        Dim ADOQuery As String

        ' sRefresh runs this before its Fill, so the grid's dataset is emptied and then reloaded,
        ' not appended to.
        frmMain.ServerInfoDataSet.Clear()

        ADODataConnect = _
            "Provider=Microsoft.Jet.OLEDB.4.0;" & _
            "Data Source=" & Application.StartupPath & "\WoWServer.mdb;" & _
            "Persist Security Info=False"

        ADODataConnection = New ADODB.Connection
        With ADODataConnection
            .ConnectionString = ADODataConnect
            .Open()
        End With

        ADORecordSet = New ADODB.Recordset
        ADORecordSet.ActiveConnection = ADODataConnection

        With ADORecordSet
            .CursorLocation = ADODB.CursorLocationEnum.adUseClient
            .CursorType = ADODB.CursorTypeEnum.adOpenDynamic
            .LockType = ADODB.LockTypeEnum.adLockOptimistic
        End With

        ADOQuery = ""
        ADOQuery = ADOQuery & "SELECT SortColumn, SortOrder "
        ADOQuery = ADOQuery & "FROM DatagridOptions"
        ADORecordSet.Open(ADOQuery)

        ' After Open, the current record is the first one, so only the first row of
        ' DatagridOptions counts.
        intColumn = ADORecordSet.Fields("SortColumn").Value
        intOrder = ADORecordSet.Fields("SortOrder").Value
        'This is to check for the contents.

        If intColumn = 0 Then
            frmOptions.rdoName.Checked = True
        ElseIf intColumn = 1 Then
            frmOptions.rdoPath.Checked = True
        ElseIf intColumn = 2 Then
            frmOptions.rdoWebsite.Checked = True
        ElseIf intColumn = 3 Then
            frmOptions.rdoPatch.Checked = True
        ElseIf intColumn = 4 Then
            frmOptions.rdoRating.Checked = True
        ElseIf intColumn = 5 Then
            frmOptions.rdoNotes.Checked = True
        End If

        ' Any value other than 1, including 0 from an unset row, checks Descending, though
        ' sRefresh sorts only for 1 or 2.
        If intOrder = 1 Then
            frmOptions.rdoAscend.Checked = True
        Else
            frmOptions.rdoDescend.Checked = True
        End If

        ' Err.Description here reports the last error that Resume Next passed over.
        If (ADORecordSet.BOF) And (ADORecordSet.EOF) Then
            'This section of code gets called if there was no data found.

            MsgBox("The following error has occurred: " & Err.Description)
        Else

        End If

        ADORecordSet = Nothing
        ADODataConnection.Close()

    End Sub

    'End of SortirngCode

    Public Sub sLoadColumnWidths()
        ' A width that can't be read or assigned is skipped, and that column keeps its current
        ' width.
        On Error Resume Next

        Dim ADODataConnect As String
        Dim ADORecordSet As ADODB.Recordset
        Dim ADODataConnection As ADODB.Connection
        Dim ADOQuery As String

        ADODataConnect = _
            "Provider=Microsoft.Jet.OLEDB.4.0;" & _
            "Data Source=" & Application.StartupPath & "\WoWServer.mdb;" & _
            "Persist Security Info=False"

        ADODataConnection = New ADODB.Connection
        With ADODataConnection
            .ConnectionString = ADODataConnect
            .Open()
        End With

        ADORecordSet = New ADODB.Recordset
        ADORecordSet.ActiveConnection = ADODataConnection

        With ADORecordSet
            .CursorLocation = ADODB.CursorLocationEnum.adUseClient
            .CursorType = ADODB.CursorTypeEnum.adOpenDynamic
            .LockType = ADODB.LockTypeEnum.adLockOptimistic
        End With

        ADOQuery = ""
        ADOQuery = ADOQuery & "SELECT Column0, Column1, Column2, Column3, Column4, Column5 "
        ADOQuery = ADOQuery & "FROM DatagridOptions"
        ADORecordSet.Open(ADOQuery)

        If (ADORecordSet.BOF) And (ADORecordSet.EOF) Then
            'This section of code gets called if there was no data found.

            MsgBox("The following error has occurred: " & Err.Description)
        Else
            ' Column n's width comes from field Columnn, the layout sChangeColumnWidths writes.
            ADORecordSet.MoveFirst()
            frmMain.dgvServer.Columns(0).Width = ADORecordSet.Fields("Column0").Value
            frmMain.dgvServer.Columns(1).Width = ADORecordSet.Fields("Column1").Value
            frmMain.dgvServer.Columns(2).Width = ADORecordSet.Fields("Column2").Value
            frmMain.dgvServer.Columns(3).Width = ADORecordSet.Fields("Column3").Value
            frmMain.dgvServer.Columns(4).Width = ADORecordSet.Fields("Column4").Value
            frmMain.dgvServer.Columns(5).Width = ADORecordSet.Fields("Column5").Value
        End If

        ADORecordSet = Nothing
        ADODataConnection.Close()
    End Sub

    Public Sub sChangeColumnWidths()
        On Error Resume Next

        Dim ADODataConnection As ADODB.Connection
        Dim ADODataConnect As String

        ' All six widths are captured before the connection opens and are written in one UPDATE.
        Dim WidthColumn0 As Integer = frmMain.dgvServer.Columns(0).Width
        Dim WidthColumn1 As Integer = frmMain.dgvServer.Columns(1).Width
        Dim WidthColumn2 As Integer = frmMain.dgvServer.Columns(2).Width
        Dim WidthColumn3 As Integer = frmMain.dgvServer.Columns(3).Width
        Dim WidthColumn4 As Integer = frmMain.dgvServer.Columns(4).Width
        Dim WidthColumn5 As Integer = frmMain.dgvServer.Columns(5).Width

        ADODataConnect = _
            "Provider=Microsoft.Jet.OLEDB.4.0;" & _
            "Data Source=" & Application.StartupPath & "\WoWServer.mdb;" & _
            "Persist Security Info=False"

        ADODataConnection = New ADODB.Connection
        With ADODataConnection
            .ConnectionString = ADODataConnect
            .Open()
        End With

        Dim ADODatabaseUpdateSQL As String
        ADODatabaseUpdateSQL = ""
        ADODatabaseUpdateSQL = ADODatabaseUpdateSQL & "UPDATE `DatagridOptions` "
        ' For widths 120, 150, 200, 80, 60 and 300, this builds SET `Column0` = 120, `Column1` =
        ' 150 and so on up to `Column5` = 300. With no WHERE clause, every row is set.
        ADODatabaseUpdateSQL = ADODatabaseUpdateSQL & "SET `Column0` = " & WidthColumn0 & ", `Column1` = " & WidthColumn1 & ", `Column2` = " & WidthColumn2 & ", `Column3` = " & WidthColumn3 & ", `Column4` = " & WidthColumn4 & ", `Column5` = " & WidthColumn5

        ADODataConnection.Execute(ADODatabaseUpdateSQL)
        ADODataConnection.Close()
    End Sub

    ''' <summary>
    ''' Applies the first WindowSize row to the main form. Any failure is skipped, which leaves the
    ''' form at its current size.
    ''' </summary>
    Sub sLoadWindowSize()
        On Error Resume Next

        Dim ADODataConnect As String
        Dim ADORecordSet As ADODB.Recordset
        Dim ADODataConnection As ADODB.Connection
        Dim ADOQuery As String

        ADODataConnect = _
            "Provider=Microsoft.Jet.OLEDB.4.0;" & _
            "Data Source=" & Application.StartupPath & "\WoWServer.mdb;" & _
            "Persist Security Info=False"

        ADODataConnection = New ADODB.Connection
        With ADODataConnection
            .ConnectionString = ADODataConnect
            .Open()
        End With

        ADORecordSet = New ADODB.Recordset
        ADORecordSet.ActiveConnection = ADODataConnection

        With ADORecordSet
            .CursorLocation = ADODB.CursorLocationEnum.adUseClient
            .CursorType = ADODB.CursorTypeEnum.adOpenDynamic
            .LockType = ADODB.LockTypeEnum.adLockOptimistic
        End With

        ADOQuery = ""
        ADOQuery = ADOQuery & "SELECT Width, Height "
        ADOQuery = ADOQuery & "FROM WindowSize"
        ADORecordSet.Open(ADOQuery)

        If (ADORecordSet.BOF) And (ADORecordSet.EOF) Then
            'This section of code gets called if there was no data found.

            MsgBox("The following error has occurred: " & Err.Description)
        Else
            ADORecordSet.MoveFirst()
            frmMain.Width = ADORecordSet.Fields("Width").Value
            frmMain.Height = ADORecordSet.Fields("Height").Value
        End If

        ADORecordSet = Nothing
        ADODataConnection.Close()
    End Sub

    Sub sChangeWindowSize()
        ' The size is read before On Error Resume Next, so a failure on these two lines reaches
        ' the caller. As with the other updates, every WindowSize row is written.
        Dim intWidth As Integer = frmMain.Width
        Dim intHeight As Integer = frmMain.Height
        On Error Resume Next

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

        Dim ADODatabaseUpdateSQL As String
        ADODatabaseUpdateSQL = ""
        ADODatabaseUpdateSQL = ADODatabaseUpdateSQL & "UPDATE `WindowSize` "
        ADODatabaseUpdateSQL = ADODatabaseUpdateSQL & "SET `Width` = " & intWidth & ", `Height` = " & intHeight

        ADODataConnection.Execute(ADODatabaseUpdateSQL)
        ADODataConnection.Close()
    End Sub

    ''' <summary>
    ''' Reads the realmlist path from the first WoWPath row, reads the whole file, and shows the
    ''' first line without its first 14 characters. There is no handler before the file step, so a
    ''' database error here reaches the caller.
    ''' </summary>
    Sub sCurrentRealm()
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

        Dim ADOQuery, strRealmLocate, strOverAll, strFinal As String
        Dim ADORecordPath As New ADODB.Recordset

        ADORecordPath.ActiveConnection = ADODataConnection

        With ADORecordPath
            .CursorLocation = ADODB.CursorLocationEnum.adUseClient
            .CursorType = ADODB.CursorTypeEnum.adOpenDynamic
            .LockType = ADODB.LockTypeEnum.adLockOptimistic
        End With

        ADOQuery = ""
        ADOQuery = ADOQuery & "SELECT WoWRLPath "
        ADOQuery = ADOQuery & "FROM WoWPath"
        ADORecordPath.Open(ADOQuery)

        If (ADORecordPath.BOF) And (ADORecordPath.EOF) Then
            'This section of code gets called if there was no data found.

            MsgBox("The following error has occurred: " & Err.Description)
        Else
            ADORecordPath.MoveFirst()
            strRealmLocate = ADORecordPath.Fields("WoWRLPath").Value

            Dim FSO As New FileSystemObject
            Dim AFile As File
            Dim readfile As TextStream
            ' From here on, any error jumps to FileError, which closes the connection and picks a
            ' message by error number.
            On Error GoTo FileError
            AFile = FSO.GetFile(strRealmLocate)
            readfile = AFile.OpenAsTextStream(IOMode.ForReading)
            strOverAll = readfile.ReadAll
            readfile.Close()

            Dim intEndLocation As Integer

            ' Worked example: for a 20-character first line, InStr returns 21, and Mid takes 21 -
            ' 15 = 6 characters starting at position 15, so characters 15 to 20.
            intEndLocation = InStr(1, strOverAll, vbCrLf)
            ' With no CRLF, InStr returns 0 and the file's single line ends where the text ends.
            If intEndLocation = 0 Then intEndLocation = Len(strOverAll) + 1
            ' A first line shorter than 15 characters gives a negative length, and Mid then
            ' raises error 5.
            strFinal = Mid(strOverAll, 15, (intEndLocation - 15))
            frmMain.txtCurrentRealm.Text = strFinal
        End If

        ADORecordPath = Nothing
        ADODataConnection.Close()
        ' Leaving here keeps the success path from running into the handler below.
        Exit Sub
FileError:
        ADODataConnection.Close()
        ' Error 53 is the runtime's file-not-found error, raised when GetFile can't find the path.
        ' It is shown in the text box, not in a message box. Error 5 comes from Mid, as noted
        ' above.
        If Err.Number = 53 Then
            frmMain.txtCurrentRealm.Text = "Please set your realmlist.wtf location."
        ElseIf Err.Number = 0 Then
            Exit Sub
        ElseIf Err.Number = 5 Then
            MsgBox("Something appears to be wrong with the length of your realmlist.wtf file. Try to restore a backup, and if that doesn't work, please find a default realmlist.wtf file somewhere.", vbOKOnly, "Error")
        Else
            MsgBox("Error Number: " & Err.Number & vbCrLf & "Error Description: " & vbCrLf & Err.Description, vbOKOnly, "Error")
        End If
    End Sub

    ''' <summary>
    ''' Reads the game executable's path from the first WoWPath row and shows that file's version
    ''' resource as the current patch.
    ''' </summary>
    Sub sCurrentPatch()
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

        Dim ADOQuery, strVersionLocation As String
        Dim strFinal As String
        Dim ADORecordPatch As New ADODB.Recordset

        ADORecordPatch.ActiveConnection = ADODataConnection

        With ADORecordPatch
            .CursorLocation = ADODB.CursorLocationEnum.adUseClient
            .CursorType = ADODB.CursorTypeEnum.adOpenDynamic
            .LockType = ADODB.LockTypeEnum.adLockOptimistic
        End With

        ADOQuery = ""
        ADOQuery = ADOQuery & "SELECT WoWPathInfo "
        ADOQuery = ADOQuery & "FROM WoWPath"
        ADORecordPatch.Open(ADOQuery)

        If (ADORecordPatch.BOF) And (ADORecordPatch.EOF) Then
            'This section of code gets called if there was no data found.

            MsgBox("The following error has occurred: " & Err.Description)
        Else
            ADORecordPatch.MoveFirst()
            strVersionLocation = ADORecordPatch.Fields("WoWPathInfo").Value

            ' Errors from here on go to PatchFileError, which closes the connection before
            ' reporting.
            On Error GoTo PatchFileError
            strFinal = FileVersionInfo.GetVersionInfo(strVersionLocation).FileVersion
            strFinal = Replace(strFinal, ", ", ".")
            Debug.Print(strFinal)
            frmMain.txtCurrentPatch.Text = strFinal
        End If
        ADORecordPatch = Nothing
        ADODataConnection.Close()
        Exit Sub
PatchFileError:
        ADODataConnection.Close()
        ' A path to a missing file gives error 53, which sets a prompt in the patch box; any other
        ' nonzero error is shown with its number and description.
        If Err.Number = 53 Then
            frmMain.txtCurrentPatch.Text = "Please set your WoW.exe location."
        ElseIf Err.Number = 0 Then
            Exit Sub
        Else
            MsgBox("Error Number: " & Err.Number & vbCrLf & "Error Description: " & vbCrLf & Err.Description, vbOKOnly, "Error")
        End If
    End Sub

    'End of realmlist finding.

End Module
