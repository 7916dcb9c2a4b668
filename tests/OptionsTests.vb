Imports System.IO

''' <summary>
''' The Options dialog. Sorting goes through File > Options as a dialog; the other
''' buttons are pressed with Options open beside the main window, and answer their own dialogs.
''' </summary>
Module OptionsTests

    ''' <summary>
    ''' Shows the default frmOptions without blocking, beside the main window, so a test can press
    ''' its buttons directly. Later calls return the same instance while it stays open.
    ''' </summary>
    Private Function Options() As Switchex.frmOptions
        Options = Switchex.My.MyProject.Forms.frmOptions
        Options.Show()
    End Function

    Public Sub Sorting_SavedByOkSortsTheGridAndIsLoadedAtTheNextStart_CancelKeepsIt()
        ' The fifth value is the rating, stored as text. Because 2 and 9 are single digits, text
        ' and numeric order agree, and sorting by rating descending gives Bravo,Alpha, the reverse
        ' of name order.
        Sql("INSERT INTO ServerInfo VALUES ('Alpha', '', '', '', '2', '')")
        Sql("INSERT INTO ServerInfo VALUES ('Bravo', '', '', '', '9', '')")
        Dim main = StartMain()
        ' From the menu, Options is modal, so its choices are made inside the answer while the
        ' dialog blocks the click below.
        Answer(Sub(f)
                   Dim dialog = CType(f, Switchex.frmOptions)
                   dialog.rdoRating.Checked = True
                   dialog.rdoDescend.Checked = True
                   dialog.OK_Button.PerformClick()
               End Sub)
        main.OptionsToolStripMenuItem.PerformClick()
        Equal("Bravo,Alpha", Column(main, 0), "grid after OK")
        ' Rows reads the column named by the query's second word, so the concatenation is aliased
        ' SortColumn. "4 2" is the pair stored after choosing Rating with Descend.
        Equal("4 2", Rows("SELECT SortColumn || ' ' || SortOrder AS SortColumn FROM DatagridOptions")(0), "saved sort")
        Answer(Sub(f)
                   Dim dialog = CType(f, Switchex.frmOptions)
                   dialog.rdoName.Checked = True
                   dialog.rdoAscend.Checked = True
                   ' Changing the radios and then pressing Cancel must leave the stored pair as it
                   ' was.
                   dialog.Cancel_Button.PerformClick()
               End Sub)
        main.OptionsToolStripMenuItem.PerformClick()
        Equal("4 2", Rows("SELECT SortColumn || ' ' || SortOrder AS SortColumn FROM DatagridOptions")(0), "saved sort after Cancel")
        main.Close()
        ' The closed main window is replaced by a new default instance, whose load must read the
        ' sort back from DatagridOptions.
        main = StartMain()
        Equal("Bravo,Alpha", Column(main, 0), "grid at the next start")
        ' Options here shows frmOptions again; its radios must reflect the stored sort.
        Check(Options.rdoRating.Checked AndAlso Options.rdoDescend.Checked, "sort shown in Options")
    End Sub

    Public Sub Colours_AppliedSavedByOkAndOpenedAgain_ResetAllBringsTheDefaults()
        Dim main = StartMain()
        Options.tabOptions.SelectedTab = Options.tabColors
        ' The colour dialog is preset before its button is pressed, and the answer only confirms
        ' it with OK, so the handler receives DarkRed.
        Options.dlgWinBack.Color = Color.DarkRed
        Answer(Sub(box) Click(box, "OK"))
        Options.cmdWinBack.PerformClick()
        Options.dlgBtnFore.Color = Color.Yellow
        Answer(Sub(box) Click(box, "OK"))
        Options.cmdBtnFore.PerformClick()
        Equal(Color.DarkRed.ToArgb(), main.BackColor.ToArgb(), "main window background")
        ' Reset set frmAdd to Nothing, and it has not been shown in this test, so this reads a
        ' newly made instance. It must still carry the applied background.
        Equal(Color.DarkRed.ToArgb(), Switchex.My.MyProject.Forms.frmAdd.BackColor.ToArgb(), "Add Server background")
        Equal(Color.Yellow.ToArgb(), main.cmdSet.ForeColor.ToArgb(), "button text")
        Options.OK_Button.PerformClick()
        ' OpenDatabaseFiles counts this process's file descriptors that resolve to WoWServer.mdb.
        ' Zero means OK closed every connection it opened.
        Equal(0, OpenDatabaseFiles(), "connections left open by OK")
        ' The colour is stored as its ARGB integer. Rows returns text, so the expected value is
        ' converted with CStr; DarkRed is negative because its alpha byte is FF.
        Equal(CStr(Color.DarkRed.ToArgb()), Rows("SELECT WinBack FROM Colors")(0), "saved background")

        main.Close()
        main = StartMain()
        Equal(0, OpenDatabaseFiles(), "connections left open at start")
        Equal(Color.DarkRed.ToArgb(), main.BackColor.ToArgb(), "background at the next start")
        Equal(Color.Yellow.ToArgb(), main.cmdSet.ForeColor.ToArgb(), "button text at the next start")
        Options.tabOptions.SelectedTab = Options.tabColors
        Options.cmdResetAllColors.PerformClick()
        ' Reset All must bring back Gainsboro backgrounds, black button text and transparent
        ' buttons inside group boxes, on both windows.
        Equal(Color.Gainsboro.ToArgb(), main.BackColor.ToArgb(), "background after Reset All")
        Equal(Color.Black.ToArgb(), main.cmdSet.ForeColor.ToArgb(), "button text after Reset All")
        Equal(Color.Transparent.ToArgb(), Options.cmdWoWPath.BackColor.ToArgb(), "a group box's button after Reset All")
    End Sub

    Public Sub BuiltInBrowser_SavedByOkDecidesWhereAWebsiteOpens()
        Dim main = StartMain()
        ' With no server in the list, there is no website to open.
        main.cmdOpenWebsite.PerformClick()
        ' The row is added after the window loaded, so the grid shows it only after Refresh.
        Sql("INSERT INTO ServerInfo VALUES ('Alpha', 'a.example', 'http://a.example/', '', '', '')")
        main.RefreshServerListToolStripMenuItem.PerformClick()
        ' Pressed on the non-blocking Options window, OK must write the choice to the settings
        ' directly.
        Options.chkBrowser.Checked = True
        Options.OK_Button.PerformClick()
        Check(Switchex.My.MySettings.Default.vBrowser, "vBrowser saved")
        ' Selecting row 0 gives the website button a server whose website it can open.
        main.dgvServer.CurrentCell = main.dgvServer.Rows(0).Cells(0)
        main.cmdOpenWebsite.PerformClick()
        Check(Switchex.My.MyProject.Forms.frmBrowser.Visible, "the website opens in frmBrowser")
    End Sub

    Public Sub Locations_StoreTheChosenFilesAndRefreshTheBottomBoxes()
        Dim main = StartMain()
        Dim wow = Path.Combine(Folder, "Wow.exe")
        ' Pick types the full path into the open dialog's editable combo box and clicks Open.
        Pick(wow)
        Options.cmdWoWPath.PerformClick()
        Equal(wow, Rows("SELECT WoWPathInfo FROM WoWPath")(0), "stored game")
        ' The patch box shows the file version carried by Wow.exe.
        Equal("3.3.5.12340", main.txtCurrentPatch.Text, "patch box")
        Dim realmlist = Path.Combine(Game, "realmlist.wtf")
        ' The file is written before it is picked, so the realm box can be read from its first
        ' line. "set realmlist here.example" gives here.example.
        File.WriteAllText(realmlist, "set realmlist here.example" & vbCrLf)
        Pick(realmlist)
        Options.cmdRealmlistPath.PerformClick()
        Equal(realmlist, Rows("SELECT WoWRLPath FROM WoWPath")(0), "stored realmlist")
        Equal("here.example", main.txtCurrentRealm.Text, "realm box")
        ' Cancelled, nothing changes.
        Answer(Sub(box) Click(box, "Cancel"))
        Options.cmdWoWPath.PerformClick()
        Equal(wow, Rows("SELECT WoWPathInfo FROM WoWPath")(0), "stored game after Cancel")
    End Sub

    Public Sub BackupAndRestore_CopyBothWays()
        Dim realmlist = Path.Combine(Game, "realmlist.wtf")
        Dim backup = Path.Combine(Game, "realmlist.bak")
        ' Reset leaves the game folder empty, so the stored realmlist path points at a file that
        ' does not exist yet.
        Sql("UPDATE WoWPath SET WoWRLPath = ?", realmlist)
        Dim main = StartMain()
        ' A missing realmlist is reported.
        Reply("The file '" & realmlist & "' does not exist.", "OK")
        Options.cmdBackupRealmlist.PerformClick()
        File.WriteAllText(realmlist, "set realmlist first.example" & vbCrLf)
        ' The backup is written as realmlist.bak beside realmlist.wtf.
        Reply("'" & realmlist & "' successfully copied to '" & backup & "'!", "OK")
        Options.cmdBackupRealmlist.PerformClick()
        File.WriteAllText(realmlist, "set realmlist second.example" & vbCrLf)
        Reply("'" & backup & "' successfully copied to '" & realmlist & "'!", "OK")
        Options.cmdRestoreRealmlist.PerformClick()
        ' The restore copies the backup over the newer file, so the content goes back to
        ' first.example.
        Equal("set realmlist first.example" & vbCrLf, File.ReadAllText(realmlist), "restored realmlist")
        Equal("first.example", main.txtCurrentRealm.Text, "realm box")

        ' The row added directly to the table is what the list backup must capture.
        Sql("INSERT INTO ServerInfo VALUES ('Alpha', '', '', '', '', '')")
        Answer(Sub(box) Click(box, "OK"))
        Options.cmdBackupList.PerformClick()
        Sql("DELETE FROM ServerInfo")
        ' After the delete, Refresh empties the grid, so the restored row can only come from the
        ' backup made above.
        main.RefreshServerListToolStripMenuItem.PerformClick()
        Answer(Sub(box) Click(box, "OK"))
        Options.cmdRestoreList.PerformClick()
        Equal("Alpha", Column(main, 0), "restored list")
    End Sub

    Public Sub EmptyServerList_AsksThenEmptiesTheTable()
        Sql("INSERT INTO ServerInfo VALUES ('Alpha', '', '', '', '', '')")
        Dim main = StartMain()
        ' No must leave the table untouched.
        Answer(Sub(box) Click(box, "No"))
        Options.cmdEmptyList.PerformClick()
        Equal(1, Rows("SELECT ServerName FROM ServerInfo").Count, "rows after No")
        Answer(Sub(box) Click(box, "Yes"))
        Options.cmdEmptyList.PerformClick()
        Equal(0, Rows("SELECT ServerName FROM ServerInfo").Count, "rows after Yes")
        ' The grid is emptied together with the table, with no Refresh needed.
        Equal("", Column(main, 0), "grid")
    End Sub

    Public Sub SizeButtons_StoreTheCurrentSizes()
        Dim main = StartMain()
        ' Both sizes are set on the live window; the buttons store the current values rather than
        ' the values read at load.
        main.Size = New Size(930, 555)
        main.dgvServer.Columns(2).Width = 177
        Options.cmdSaveWindowSize.PerformClick()
        Options.cmdSaveColumnWidths.PerformClick()
        ' The concatenation is aliased Width because Rows reads the column named by the query's
        ' second word.
        Equal("930 555", Rows("SELECT Width || ' ' || Height AS Width FROM WindowSize")(0), "stored window size")
        ' Column2 holds the stored width of grid column index 2.
        Equal("177", Rows("SELECT Column2 FROM DatagridOptions")(0), "stored website column width")
    End Sub

End Module
