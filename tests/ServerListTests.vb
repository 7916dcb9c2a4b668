''' <summary>
''' The server list's own buttons and menus.
''' </summary>
Module ServerListTests

    ''' <summary>
    ''' Adds two servers in name order, with every column filled and distinct, so each value can be
    ''' checked back.
    ''' </summary>
    Private Sub TwoServers()
        Sql("INSERT INTO ServerInfo VALUES ('Alpha', 'a.example', 'http://a.example', '3.3.5', '2', 'first')")
        Sql("INSERT INTO ServerInfo VALUES ('Bravo', 'b.example', 'http://b.example', '2.4.3', '9', 'second')")
    End Sub

    Public Sub AddServer_StoresAndShowsAllSixValues_AndOpensEmptyAgain()
        Dim main = StartMain()
        Answer(Sub(f)
                   Dim add = CType(f, Switchex.frmAdd)
                   ' The apostrophes must survive both storing and display, so the name has to
                   ' reach the table intact.
                   add.txtServerName.Text = "O'Neil's"
                   add.txtServerPath.Text = "logon.example"
                   add.txtServerWebsite.Text = "http://o.example"
                   add.txtServerPatch.Text = "3.3.5a"
                   add.txtServerRating.Text = "7"
                   add.txtServerNotes.Text = "blizzlike"
                   add.cmdAdd.PerformClick()
               End Sub)
        main.cmdAdd.PerformClick()
        ' Rows reads the column named by the second word, so the concatenation is aliased
        ' ServerName.
        Equal("O'Neil's|logon.example|http://o.example|3.3.5a|7|blizzlike",
              String.Join("|", Rows("SELECT ServerName || '|' || ServerPath || '|' || ServerWebsite || '|' || ServerPatch || '|' || ServerRating || '|' || ServerNotes AS ServerName FROM ServerInfo")), "stored row")
        ' With one row, each Column call gives a single value, one for each index from 0 to 5.
        Equal("O'Neil's|logon.example|http://o.example|3.3.5a|7|blizzlike",
              String.Join("|", From i In Enumerable.Range(0, 6) Select Column(main, i)), "grid row")
        ' Opened again, the boxes are empty; Cancel adds nothing.
        Answer(Sub(f)
                   Dim add = CType(f, Switchex.frmAdd)
                   ' A reopened Add dialog must not keep the previous entry.
                   Equal("", add.txtServerName.Text & add.txtServerPath.Text & add.txtServerNotes.Text, "boxes")
                   add.cmdCancel.PerformClick()
               End Sub)
        main.cmdAdd.PerformClick()
        Equal(1, Rows("SELECT ServerName FROM ServerInfo").Count, "rows after Cancel")
    End Sub

    Public Sub EditServer_ShowsTheCurrentRowAndSavesTheNewValues()
        Dim main = StartMain()
        ' With no server in the list, there is none to edit.
        main.cmdEditServer.PerformClick()
        TwoServers()
        main.RefreshServerListToolStripMenuItem.PerformClick()
        main.dgvServer.CurrentCell = main.dgvServer.Rows(1).Cells(0)
        Answer(Sub(f)
                   Dim edit = CType(f, Switchex.frmEditServer)
                   ' The dialog shows only name, address, website and rating for the selected row,
                   ' here Bravo.
                   Equal("Bravo|b.example|http://b.example|9", edit.txtName.Text & "|" & edit.txtIP.Text & "|" & edit.txtWebsite.Text & "|" & edit.txtRating.Text, "boxes")
                   edit.txtName.Text = "Bravo Two"
                   edit.txtIP.Text = "b2.example"
                   edit.txtWebsite.Text = "http://b2.example"
                   edit.txtRating.Text = "8"
                   edit.cmdSave.PerformClick()
               End Sub)
        main.cmdEditServer.PerformClick()
        Equal("Alpha,Bravo Two", String.Join(",", Rows("SELECT ServerName FROM ServerInfo ORDER BY ServerName")), "names")
        ' Patch and notes, which the dialog doesn't show, are kept.
        Equal("b2.example|http://b2.example|2.4.3|8|second", Rows("SELECT ServerPath || '|' || ServerWebsite || '|' || ServerPatch || '|' || ServerRating || '|' || ServerNotes AS ServerPath FROM ServerInfo WHERE ServerName = 'Bravo Two'")(0), "edited row")
        Equal("Alpha,Bravo Two", Column(main, 0), "grid")
        ' Saved with its name unchanged, a server is still there once, and another server of the
        ' same name stays.
        Sql("INSERT INTO ServerInfo VALUES ('Alpha', 'a2.example', '', '', '', '')")
        main.RefreshServerListToolStripMenuItem.PerformClick()
        main.dgvServer.CurrentCell = main.dgvServer.Rows(0).Cells(0)
        ' Saving without changes must update that one row in place, neither adding a copy nor
        ' removing the other Alpha.
        Answer(Sub(f) CType(f, Switchex.frmEditServer).cmdSave.PerformClick())
        main.cmdEditServer.PerformClick()
        ' Both Alpha rows must keep their own addresses.
        Equal("a.example,a2.example", String.Join(",", Rows("SELECT ServerPath FROM ServerInfo WHERE ServerName = 'Alpha' ORDER BY ServerPath")), "servers named Alpha")
    End Sub

    Public Sub DeleteServer_AsksFirst()
        TwoServers()
        ' Deleting one of two servers named Bravo leaves the other.
        Sql("INSERT INTO ServerInfo VALUES ('Bravo', 'b2.example', '', '', '', '')")
        Dim main = StartMain()
        ' Row 1 is the first of the two Bravo rows.
        main.dgvServer.CurrentCell = main.dgvServer.Rows(1).Cells(0)
        Reply("Are you sure you want to delete Bravo?", "No")
        main.cmdDelete.PerformClick()
        Equal("Alpha,Bravo,Bravo", Column(main, 0), "after No")
        Reply("Are you sure you want to delete Bravo?", "Yes")
        main.cmdDelete.PerformClick()
        ' Yes removes only the selected row, not every row with that name.
        Equal("Alpha,Bravo", Column(main, 0), "after Yes")
        Equal("Alpha,Bravo", String.Join(",", Rows("SELECT ServerName FROM ServerInfo ORDER BY ServerName")), "stored names")
        ' Once the list is empty, there is no row to delete and nothing is asked.
        For Each name In {"Alpha", "Bravo"}
            main.dgvServer.CurrentCell = main.dgvServer.Rows(0).Cells(0)
            Reply("Are you sure you want to delete " & name & "?", "Yes")
            main.cmdDelete.PerformClick()
        Next
        ' With the grid empty, Delete must ask nothing; an unexpected dialog would fail the test.
        main.cmdDelete.PerformClick()
        Equal("", Column(main, 0), "after the last row")
    End Sub

    Public Sub RefreshServerList_ReadsTheTableAgain()
        Dim main = StartMain()
        ' The rows are added after load, so the grid shows them only after Refresh.
        TwoServers()
        main.RefreshServerListToolStripMenuItem.PerformClick()
        Equal("Alpha,Bravo", Column(main, 0), "grid")
    End Sub

    Public Sub ContextMenus_ShowAndHide_AndExitSavesWhatTheNextStartApplies()
        TwoServers()
        Dim main = StartMain()
        main.cxtPaths.PerformClick()
        Check(Not main.dgvServer.Columns(1).Visible, "IP column hidden")
        main.cxtNotes.PerformClick()
        ' A second click restores the notes column, so each item toggles rather than only hiding.
        main.cxtNotes.PerformClick()
        Check(main.dgvServer.Columns(5).Visible, "notes column shown again")
        main.cxtServerLists.PerformClick()
        Check(Not main.mnuServerLists.Visible, "Server Lists menu hidden")
        main.cxtPatchMirrors.PerformClick()
        Check(Not main.mnuPatchMirrors.Visible, "Patch Mirrors menu hidden")
        main.dgvServer.Columns(0).Width = 210
        main.Size = New Size(940, 560)
        ' Exit must save the column width, window size and menu choices before the window closes.
        main.cmdExit.PerformClick()
        ' A closed form may be disposed or only hidden, so either counts.
        Check(main.IsDisposed OrElse Not main.Visible, "main window closed")

        ' The disposed window is replaced by a new default instance, whose load applies what Exit
        ' saved.
        main = StartMain()
        Equal(210, main.dgvServer.Columns(0).Width, "name column width")
        Equal(New Size(940, 560), main.Size, "window size")
        Check(Not main.cxtPaths.Checked AndAlso Not main.dgvServer.Columns(1).Visible, "IP column still hidden")
        Check(main.cxtNotes.Checked AndAlso main.dgvServer.Columns(5).Visible, "notes column still shown")
        ' cxtHelpWebsites was never clicked, so it must stay checked.
        Check(Not main.cxtServerLists.Checked AndAlso Not main.cxtPatchMirrors.Checked AndAlso main.cxtHelpWebsites.Checked, "menu choices")
        ' File > Exit closes the program, saving the same way.
        main.dgvServer.Columns(0).Width = 190
        main.fleExit.PerformClick()
        ' Pump gives queued window messages 200 ms to run before the close is checked.
        Pump(200)
        Check(main.IsDisposed OrElse Not main.Visible, "main window closed by File > Exit")
        ' Column0 holds the name column's saved width, which must be the new value, 190.
        Equal("190", Rows("SELECT Column0 FROM DatagridOptions")(0), "saved name column width")
    End Sub

End Module
