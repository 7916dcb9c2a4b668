' Sets up the main window and handles its menus. On load it backs up the server list file,
' refreshes the grid, restores colors, column widths and window size, and shows or hides grid
' columns to match the context menu's check marks. Most menu items open a fixed web page, either
' in the application's own browser form or through the system's default handler; the vBrowser
' setting is read again on each click to choose. sRealmChange rewrites the realm on the first line
' of a realmlist file, and sBackup keeps a one-time .bak copy of such a file. sUpdates downloads a
' version text and compares it with the running assembly's version; blnUpdatesButton, set only by
' the menu item, decides whether a no-update result or an error is shown, and every check resets
' it.
Partial Friend Class frmMain
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Where the realm starts on the realmlist's first line, after the 14 characters of
    ''' "set realmlist ".
    ''' </summary>
    Const REALM_START = 15

    ''' <summary>
    ''' Runs when the form first loads. The order matters: the list backup and refresh come first,
    ''' then colors and column widths, then column visibility, the settings-driven check marks, the
    ''' window size, and last the update timer.
    ''' </summary>
    Private Sub frmMain_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' blnLoaded is False while the set-up calls below run and becomes True only once they have
        ' all finished.
        blnLoaded = False
        ' Starts False, so an update check started by the timer shows nothing when no update is
        ' found or the check fails.
        blnUpdatesButton = False

        ' sListBackup ends by calling sRefresh itself, so sRefresh runs twice during load: once
        ' there and once on the next line.
        sListBackup()
        Call sRefresh()
        Call sOpenColors()
        Call sLoadColumnWidths()
        blnLoaded = True

        If blnLoaded = True Then
            ' Column indices follow the same mapping as the cxt click handlers: 1 paths, 2
            ' websites, 3 patches, 4 ratings, 5 notes. A column added to or moved in the grid
            ' means changing both places.
            With Me.dgvServer
                If cxtPaths.Checked = True Then
                    .Columns(1).Visible = True
                Else
                    .Columns(1).Visible = False
                End If
                If cxtWebsites.Checked = True Then
                    .Columns(2).Visible = True
                Else
                    .Columns(2).Visible = False
                End If
                If cxtRatings.Checked = True Then
                    .Columns(4).Visible = True
                Else
                    .Columns(4).Visible = False
                End If
                If cxtNotes.Checked = True Then
                    .Columns(5).Visible = True
                Else
                    .Columns(5).Visible = False
                End If
                If cxtPatches.Checked = True Then
                    .Columns(3).Visible = True
                Else
                    .Columns(3).Visible = False
                End If
            End With
        End If

        ' Copies the saved browser choice into the options form's check box. Only True is copied,
        ' so a False setting leaves the box in its current state.
        If My.Settings.vBrowser = True Then
            frmOptions.chkBrowser.Checked = True
        End If

        ' Restores the menu check marks from settings, again only when the saved value is True.
        If My.Settings.vShowHelpWebsites = True Then
            Me.cxtHelpWebsites.Checked = True
        End If

        If My.Settings.vShowServerLists = True Then
            Me.cxtServerLists.Checked = True
        End If

        ' The saved window size is applied after the grid and menus are set up.
        Call sLoadWindowSize()

        ' With automatic checks on, the timer's first tick runs one update check, and
        ' tmrUpdate_Tick turns the timer off again.
        If My.Settings.vUpdates = True Then
            tmrUpdate.Enabled = True
        End If
    End Sub

    Public Sub hlpAbout_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles hlpAbout.Click
        AboutBox1.Show()
    End Sub
    ''' <summary>
    ''' Every web link in this form follows this pattern. When vBrowser is True, the application's
    ''' browser form is shown and navigated. Otherwise the address goes to Process.Start, which
    ''' opens it with the system's default handler.
    ''' </summary>
    Public Sub hlpASWebsite_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles hlpASWebsite.Click
        If My.Settings.vBrowser = True Then
            frmBrowser.Show()
            frmBrowser.webBrowser.Navigate("http://software-home.example/")
        Else
            Process.Start("http://software-home.example/")
        End If
    End Sub
    Public Sub hlpChangelog_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles hlpChangelog.Click
        Dim chngLog As String = Application.StartupPath & "\changelog.txt"
        ' The path is wrapped in double quotes, so a start-up folder whose name contains spaces
        ' reaches Notepad as one argument. The changelog is expected next to the executable.
        Process.Start("notepad.exe", """" & chngLog & """")
    End Sub
    Public Sub hlpHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles hlpHelp.Click
        Dim FileHelp As String = Application.StartupPath & "\Switchex" & ".chm"
        ' Process.Start on a .chm path opens it with the program the system associates with that
        ' extension. The help file is looked for in the start-up folder.
        Process.Start(FileHelp)
    End Sub
    Public Sub hlpSEWebsite_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles hlpSEWebsite.Click
        If My.Settings.vBrowser = True Then
            frmBrowser.Show()
            frmBrowser.webBrowser.Navigate("http://app-home.example/")
        Else
            Process.Start("http://app-home.example/")
        End If
    End Sub
    Public Sub hlpToolbar_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles hlpToolbar.Click
        If My.Settings.vBrowser = True Then
            frmBrowser.Show()
            frmBrowser.webBrowser.Navigate("http://app-home.example/toolbar.html")
        Else
            Process.Start("http://app-home.example/toolbar.html")
        End If
    End Sub

    ''' <summary>
    ''' The server list links below follow the same vBrowser pattern, each with its own fixed
    ''' address.
    ''' </summary>
    Public Sub top1000_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles top1000.Click
        If My.Settings.vBrowser = True Then
            frmBrowser.Show()
            frmBrowser.webBrowser.Navigate("http://wow.top-site-list.com/")
        Else
            Process.Start("http://wow.top-site-list.com/")
        End If
    End Sub
    Public Sub topGS100_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles topGS100.Click
        If My.Settings.vBrowser = True Then
            frmBrowser.Show()
            frmBrowser.webBrowser.Navigate("http://www.gtop100.com/worldofwarcraft")
        Else
            Process.Start("http://www.gtop100.com/worldofwarcraft")
        End If
    End Sub
    Public Sub topGS200_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles topGS200.Click
        If My.Settings.vBrowser = True Then
            frmBrowser.Show()
            frmBrowser.webBrowser.Navigate("http://www.gamesites200.com/wowprivate/")
        Else
            Process.Start("http://www.gamesites200.com/wowprivate/")
        End If
    End Sub
    Public Sub topPound_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles topPound.Click
        If My.Settings.vBrowser = True Then
            frmBrowser.Show()
            frmBrowser.webBrowser.Navigate("http://wows.top-site-list.com/")
        Else
            Process.Start("http://wows.top-site-list.com/")
        End If
    End Sub
    Public Sub topTop_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles topTop.Click
        If My.Settings.vBrowser = True Then
            frmBrowser.Show()
            frmBrowser.webBrowser.Navigate("http://games.top.org/world-of-warcraft/")
        Else
            Process.Start("http://games.top.org/world-of-warcraft/")
        End If
    End Sub
    Public Sub topTopList_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles topTopList.Click
        If My.Settings.vBrowser = True Then
            frmBrowser.Show()
            frmBrowser.webBrowser.Navigate("http://www.mmorpgtoplist.com/world-of-warcraft")
        Else
            Process.Start("http://www.mmorpgtoplist.com/world-of-warcraft")
        End If
    End Sub
    Public Sub topWPS_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles topWPS.Click
        If My.Settings.vBrowser = True Then
            frmBrowser.Show()
            frmBrowser.webBrowser.Navigate("http://www.wow-private-servers.com/")
        Else
            Process.Start("http://www.wow-private-servers.com/")
        End If
    End Sub
    Public Sub topWT100_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles topWT100.Click
        If My.Settings.vBrowser = True Then
            frmBrowser.Show()
            frmBrowser.webBrowser.Navigate("http://wow.top100arena.com/")
        Else
            Process.Start("http://wow.top100arena.com/")
        End If
    End Sub
    Public Sub topXtreme_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles topXtreme.Click
        If My.Settings.vBrowser = True Then
            frmBrowser.Show()
            frmBrowser.webBrowser.Navigate("http://xtremetop100.com/world-of-warcraft")
        Else
            Process.Start("http://xtremetop100.com/world-of-warcraft")
        End If
    End Sub

    ''' <summary>
    ''' Replaces the realm on the first line of the file at strPath with strServer and writes the
    ''' whole text back. The first line must begin with the 14 characters "set realmlist " and end
    ''' in CR LF.
    ''' </summary>
    Sub sRealmChange(ByVal strPath As String, ByVal strServer As String)
        ' Scripting.FileSystemObject is created late-bound through COM, so member calls on fso,
        ' objFile and ts are resolved at run time.
        Dim fso = CreateObject("Scripting.Filesystemobject")
        Dim txt As String
        Dim intEndLocation As Integer
        Dim rep As String

        Dim objFile = fso.GetFile(strPath)
        ' Format 0 is ASCII (TristateFalse) in the FileSystemObject TextStream API.
        Dim ts = objFile.OpenAsTextStream(IWshRuntimeLibrary.IOMode.ForReading, 0)
        ' The whole file is read into memory, and this stream is closed before the same file is
        ' reopened for writing.
        txt = ts.ReadAll
        ts.Close()

        ' This is the 1-based position of the first CR LF. If the file has no CR LF, InStr returns
        ' 0; the length passed to Mid below is then negative, and Mid raises an error.
        intEndLocation = InStr(1, txt, vbCrLf, CompareMethod.Binary)

        ' The realm is the text from position 15 up to just before the line break. For example,
        ' with "set realmlist abc" followed by CR LF, the CR is at 18, so the length is 18 - 15 =
        ' 3 and rep is "abc". Replace given a start position returns only the text from that
        ' position on, which is why the next line puts the first 14 characters back in front.
        rep = Mid(txt, REALM_START, intEndLocation - REALM_START)
        ' Only the first occurrence from REALM_START on, the value on the first line, is replaced.
        txt = Mid(txt, 1, 14) & Replace(txt, rep, strServer, REALM_START, 1)

        ' ForWriting truncates the file before the whole modified text is written back.
        ts = objFile.OpenAsTextStream(IWshRuntimeLibrary.IOMode.ForWriting, 0)

        ts.Write(txt)
        ts.Close()

        ' From here on, errors are ignored while the COM references are released.
        On Error Resume Next
            fso = Nothing
            objFile = Nothing
            ts = Nothing
    End Sub
    ''' <summary>
    ''' Copies a .wtf file to a .bak file beside it, only once. An existing backup is left as it is,
    ''' so it keeps the state of the file when it was first backed up.
    ''' </summary>
    Private Sub sBackup(ByVal strPath As String)
        Dim bakFile As String
        Dim chkFile As String
        ' Dir returns an empty string when no file matches. Replace changes every ".wtf" in the
        ' path and is case-sensitive, so "C:\Game\WTF\Config.wtf" becomes
        ' "C:\Game\WTF\Config.bak"; the folder name has no dot and is upper case, so it is left
        ' unchanged.
        chkFile = Dir(Replace(strPath, ".wtf", ".bak", 1, -1, CompareMethod.Binary), vbNormal)
        bakFile = Replace(strPath, ".wtf", ".bak", 1, -1, CompareMethod.Binary)


        If chkFile = "" Then
            FileSystem.FileCopy(strPath, bakFile)

            Exit Sub
        Else

            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Keeps a one-time backup of the server list database. WoWServer.mdb in the start-up folder is
    ''' copied to WoWServer.bak when that file does not yet exist, and the grid is then refreshed
    ''' whether or not a copy was made.
    ''' </summary>
    Public Sub sListBackup()
        Dim bakFile As String
        Dim chkFile As String
        Dim lstFile As String = Application.StartupPath & "\WoWServer.mdb"

        chkFile = Dir(Replace(lstFile, ".mdb", ".bak", 1, -1, CompareMethod.Binary), vbNormal)
        bakFile = Replace(lstFile, ".mdb", ".bak", 1, -1, CompareMethod.Binary)

        ' An existing WoWServer.bak is never replaced, so later changes to the list are not copied
        ' into it.
        If chkFile = "" Then
            FileSystem.FileCopy(lstFile, bakFile)
        Else
        End If
        Call sRefresh()
    End Sub
    Private Sub cmdEditServer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEditServer.Click
        ' frmEditServer shows the grid's current row, which an empty grid does not have.
        If dgvServer.CurrentRow Is Nothing Then Exit Sub
        ' The dialog is opened modally, so this handler waits until the edit dialog closes.
        frmEditServer.ShowDialog()
    End Sub
    Private Sub cmdOpenWebsite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOpenWebsite.Click
        ' Selecting the current row first makes SelectedRows non-empty when nothing was selected. An
        ' empty grid has no current row, and then no website is opened.
        If dgvServer.CurrentRow Is Nothing Then Exit Sub
        dgvServer.CurrentRow.Selected = True

        ' Cell 2 is the website column, the same index the cxtWebsites handler shows or hides. Its
        ' value is used unchanged as the address, and whether the column is hidden makes no
        ' difference here.
        Dim websiteName As String = dgvServer.SelectedRows(0).Cells(2).Value

        If My.Settings.vBrowser = True Then
            frmBrowser.Show()
            frmBrowser.webBrowser.Navigate(websiteName)
        Else
            Process.Start(websiteName)
        End If
    End Sub

    ''' <summary>
    ''' The help site items follow the same vBrowser pattern, with fixed addresses.
    ''' </summary>
    Private Sub VisitTheWebsiteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VisitTheWebsiteToolStripMenuItem.Click
        If My.Settings.vBrowser = True Then
            frmBrowser.Show()
            frmBrowser.webBrowser.Navigate("http://wow.allakhazam.com/")
        Else
            Process.Start("http://wow.allakhazam.com/")
        End If
    End Sub
    Private Sub VisitTheWebsiteToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VisitTheWebsiteToolStripMenuItem1.Click
    End Sub
    Private Sub VisitTheWebsiteToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VisitTheWebsiteToolStripMenuItem2.Click
        If My.Settings.vBrowser = True Then
            frmBrowser.Show()
            frmBrowser.webBrowser.Navigate("http://www.gotwarcraft.com/")
        Else
            Process.Start("http://www.gotwarcraft.com/")
        End If
    End Sub
    Private Sub VisitTheWebsiteToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VisitTheWebsiteToolStripMenuItem4.Click
    End Sub
    Private Sub VisitTheWebsiteToolStripMenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VisitTheWebsiteToolStripMenuItem5.Click
    End Sub
    Private Sub VisitTheWebsiteToolStripMenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VisitTheWebsiteToolStripMenuItem6.Click
        If My.Settings.vBrowser = True Then
            frmBrowser.Show()
            frmBrowser.webBrowser.Navigate("http://www.wowwiki.com/")
        Else
            Process.Start("http://www.wowwiki.com/")
        End If
    End Sub
    Private Sub VisitTheWebsiteToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VisitTheWebsiteToolStripMenuItem3.Click
        If My.Settings.vBrowser = True Then
            frmBrowser.Show()
            frmBrowser.webBrowser.Navigate("http://www.thottbot.com/")
        Else
            Process.Start("http://www.thottbot.com/")
        End If
    End Sub

    ''' <summary>
    ''' InputBox returns an empty string both for Cancel and for an empty entry; in either case no
    ''' page is opened.
    ''' </summary>
    Private Sub SearchToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchToolStripMenuItem.Click
        Dim strSearch As String = InputBox("What would you like to search for?", "Search")

        If strSearch = "" Then
            Me.Show() 'Does nothing.
        Else
            ' Escapes the term, so characters such as & # + reach the site's query as typed.
            strSearch = Uri.EscapeDataString(strSearch)
            If My.Settings.vBrowser = True Then
                frmBrowser.Show()
                ' The escaped term is appended as the last query value, so no separator follows
                ' it.
                frmBrowser.webBrowser.Navigate("http://wow.allakhazam.com/search.html?q=" & strSearch)
            Else
                Process.Start("http://wow.allakhazam.com/search.html?q=" & strSearch)
            End If
        End If
    End Sub
    Private Sub SearchToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchToolStripMenuItem1.Click
        Dim strSearch As String = InputBox("What would you like to search for?", "Search")

        If strSearch = "" Then
            Me.Show() 'Does nothing.
        Else
            strSearch = Uri.EscapeDataString(strSearch)
            If My.Settings.vBrowser = True Then
                frmBrowser.Show()
                ' The escaped term goes into the q value in the middle of the query, and the
                ' parameters and fragment around it are sent as they stand.
                frmBrowser.webBrowser.Navigate("http://www.gotwarcraft.com/search.php?cx=YOUR_SEARCH_ENGINE_ID&cof=FORID%3A11&ie=ISO-8859-1&q=" & strSearch & "&sa=Search#0")
            Else
                Process.Start("http://www.gotwarcraft.com/search.php?cx=YOUR_SEARCH_ENGINE_ID&cof=FORID%3A11&ie=ISO-8859-1&q=" & strSearch & "&sa=Search#0")
            End If
        End If
    End Sub
    Private Sub SearchToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchToolStripMenuItem3.Click
        Dim strSearch As String = InputBox("What would you like to search for?", "Search")

        If strSearch = "" Then
            Me.Show() 'Does nothing.
        Else
            strSearch = Uri.EscapeDataString(strSearch)
            If My.Settings.vBrowser = True Then
                frmBrowser.Show()
                frmBrowser.webBrowser.Navigate("http://thottbot.com/?s=" & strSearch)
            Else
                Process.Start("http://thottbot.com/?s=" & strSearch)
            End If
        End If
    End Sub
    Private Sub SearchToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchToolStripMenuItem4.Click
        Dim strSearch As String = InputBox("What would you like to search for?", "Search")

        If strSearch = "" Then
            Me.Show() 'Does nothing.
        Else
            ' The term is escaped the same way before being placed ahead of the fixed go
            ' parameter.
            strSearch = Uri.EscapeDataString(strSearch)
            If My.Settings.vBrowser = True Then
                frmBrowser.Show()
                frmBrowser.webBrowser.Navigate("http://www.wowwiki.com/Special:Search?search=" & strSearch & "&go=1")
            Else
                Process.Start("http://www.wowwiki.com/Special:Search?search=" & strSearch & "&go=1")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Marks the check as started by the user, so sUpdates shows a message when no update is found
    ''' or an error occurs. sUpdates sets the flag back to False when it ends.
    ''' </summary>
    Private Sub CheckForUpdatesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckForUpdatesToolStripMenuItem.Click
        blnUpdatesButton = True
        sUpdates()
    End Sub
    Private Sub RefreshServerListToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshServerListToolStripMenuItem.Click
        sRefresh()
    End Sub
    Private Sub VisitTheSourceForgeProjectToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VisitTheSourceForgeProjectToolStripMenuItem.Click
        If My.Settings.vBrowser = True Then
            frmBrowser.Show()
            frmBrowser.webBrowser.Navigate("https://sourceforge.net/projects/switchex/")
        Else
            Process.Start("https://sourceforge.net/projects/switchex/")
        End If
    End Sub

    ''' <summary>
    ''' Shown modally, so the main form waits until the options form closes.
    ''' </summary>
    Private Sub OptionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptionsToolStripMenuItem.Click
        frmOptions.ShowDialog()
    End Sub

    ''' <summary>
    ''' Reads Checked as it stands when Click fires. The same applies to the other cxt handlers
    ''' below.
    ''' </summary>
    Private Sub cxtPaths_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cxtPaths.Click
        ' Hiding a column only changes what is displayed; its cells keep their values for code
        ' that reads them.
        With Me.dgvServer
            If cxtPaths.Checked = True Then
                .Columns(1).Visible = True
            Else
                .Columns(1).Visible = False
            End If
        End With
    End Sub

    ''' <summary>
    ''' Hiding column 2 does not affect cmdOpenWebsite_Click, which reads the website from that cell
    ''' either way.
    ''' </summary>
    Private Sub cxtWebsites_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cxtWebsites.Click
        With Me.dgvServer
            If cxtWebsites.Checked = True Then
                .Columns(2).Visible = True
            Else
                .Columns(2).Visible = False
            End If
        End With
    End Sub
    Private Sub cxtRatings_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cxtRatings.Click
        With Me.dgvServer
            If cxtRatings.Checked = True Then
                .Columns(4).Visible = True
            Else
                .Columns(4).Visible = False
            End If
        End With
    End Sub
    Private Sub cxtNotes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cxtNotes.Click
        With Me.dgvServer
            If cxtNotes.Checked = True Then
                .Columns(5).Visible = True
            Else
                .Columns(5).Visible = False
            End If
        End With
    End Sub
    ''' <summary>
    ''' Shows or hides a whole top-level menu rather than a grid column, with Visible following the
    ''' check mark.
    ''' </summary>
    Private Sub cxtServerLists_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cxtServerLists.Click
        With Me.mnuServerLists
            If cxtServerLists.Checked = True Then
                .Visible = True
            Else
                .Visible = False
            End If
        End With
    End Sub
    Private Sub cxtHelpWebsites_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cxtHelpWebsites.Click
        With Me.mnuHelpWebsites
            If cxtHelpWebsites.Checked = True Then
                .Visible = True
            Else
                .Visible = False
            End If
        End With
    End Sub

    Private Sub WoWProfessionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WoWProfessionsToolStripMenuItem.Click
        If My.Settings.vBrowser = True Then
            frmBrowser.Show()
            frmBrowser.webBrowser.Navigate("http://www.wow-professions.com/")
        Else
            Process.Start("http://www.wow-professions.com/")
        End If
    End Sub
    Private Sub FreeWarcraftGuidesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FreeWarcraftGuidesToolStripMenuItem.Click
        If My.Settings.vBrowser = True Then
            frmBrowser.Show()
            frmBrowser.webBrowser.Navigate("http://www.freewarcraftguides.com/")
        Else
            Process.Start("http://www.freewarcraftguides.com/")
        End If
    End Sub
    Private Sub OnlineMultiplayerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OnlineMultiplayerToolStripMenuItem.Click
        If My.Settings.vBrowser = True Then
            frmBrowser.Show()
            frmBrowser.webBrowser.Navigate("http://www.online-multiplayer.com/wow/index.php")
        Else
            Process.Start("http://www.online-multiplayer.com/wow/index.php")
        End If
    End Sub
    Private Sub WoWPopularToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WoWPopularToolStripMenuItem.Click
        If My.Settings.vBrowser = True Then
            frmBrowser.Show()
            frmBrowser.webBrowser.Navigate("http://www.wowpopular.com/")
        Else
            Process.Start("http://www.wowpopular.com/")
        End If
    End Sub

    Private Sub cxtDgvServer_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cxtDgvServer.Opening

    End Sub

    Private Sub cxtPatches_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cxtPatches.Click
        With Me.dgvServer
            If cxtPatches.Checked = True Then
                .Columns(3).Visible = True
            Else
                .Columns(3).Visible = False
            End If
        End With
    End Sub
    ''' <summary>
    ''' The text after # picks the section of the page to scroll to. The 4.x items share one page,
    ''' and the 3.x items below share another.
    ''' </summary>
    Private Sub p403a_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles p403a.Click
        If My.Settings.vBrowser = True Then
            frmBrowser.Show()
            frmBrowser.webBrowser.Navigate("http://www.wowwiki.com/Patch_mirrors#4.0.3a")
        Else
            Process.Start("http://www.wowwiki.com/Patch_mirrors#4.0.3a")
        End If
    End Sub
    Private Sub p403_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles p403.Click
        If My.Settings.vBrowser = True Then
            frmBrowser.Show()
            frmBrowser.webBrowser.Navigate("http://www.wowwiki.com/Patch_mirrors#4.0.3")
        Else
            Process.Start("http://www.wowwiki.com/Patch_mirrors#4.0.3")
        End If
    End Sub
    Private Sub p401_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles p401.Click
        If My.Settings.vBrowser = True Then
            frmBrowser.Show()
            frmBrowser.webBrowser.Navigate("http://www.wowwiki.com/Patch_mirrors#4.0.1")
        Else
            Process.Start("http://www.wowwiki.com/Patch_mirrors#4.0.1")
        End If
    End Sub
    Private Sub p335a_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles p335a.Click
        If My.Settings.vBrowser = True Then
            frmBrowser.Show()
            frmBrowser.webBrowser.Navigate("http://www.wowwiki.com/Patch_mirrors_(old_patches)#3.3.5a")
        Else
            Process.Start("http://www.wowwiki.com/Patch_mirrors_(old_patches)#3.3.5a")
        End If
    End Sub
    Private Sub p335_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles p335.Click
        If My.Settings.vBrowser = True Then
            frmBrowser.Show()
            frmBrowser.webBrowser.Navigate("http://www.wowwiki.com/Patch_mirrors_(old_patches)#3.3.5")
        Else
            Process.Start("http://www.wowwiki.com/Patch_mirrors_(old_patches)#3.3.5")
        End If
    End Sub
    Private Sub p333a_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles p333a.Click
        If My.Settings.vBrowser = True Then
            frmBrowser.Show()
            frmBrowser.webBrowser.Navigate("http://www.wowwiki.com/Patch_mirrors_(old_patches)#3.3.3a")
        Else
            Process.Start("http://www.wowwiki.com/Patch_mirrors_(old_patches)#3.3.3a")
        End If
    End Sub
    Private Sub p333_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles p333.Click
        If My.Settings.vBrowser = True Then
            frmBrowser.Show()
            frmBrowser.webBrowser.Navigate("http://www.wowwiki.com/Patch_mirrors_(old_patches)#3.3.3")
        Else
            Process.Start("http://www.wowwiki.com/Patch_mirrors_(old_patches)#3.3.3")
        End If
    End Sub
    Private Sub p332_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles p332.Click
        If My.Settings.vBrowser = True Then
            frmBrowser.Show()
            frmBrowser.webBrowser.Navigate("http://www.wowwiki.com/Patch_mirrors_(old_patches)#3.3.2")
        Else
            Process.Start("http://www.wowwiki.com/Patch_mirrors_(old_patches)#3.3.2")
        End If
    End Sub
    Private Sub p330a_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles p330a.Click
        If My.Settings.vBrowser = True Then
            frmBrowser.Show()
            frmBrowser.webBrowser.Navigate("http://www.wowwiki.com/Patch_mirrors_(old_patches)#3.3.0a")
        Else
            Process.Start("http://www.wowwiki.com/Patch_mirrors_(old_patches)#3.3.0a")
        End If
    End Sub
    Private Sub p330_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles p330.Click
        If My.Settings.vBrowser = True Then
            frmBrowser.Show()
            frmBrowser.webBrowser.Navigate("http://www.wowwiki.com/Patch_mirrors_(old_patches)#3.3.0")
        Else
            Process.Start("http://www.wowwiki.com/Patch_mirrors_(old_patches)#3.3.0")
        End If
    End Sub

    ''' <summary>
    ''' Toggles the patch mirror menu.
    ''' </summary>
    Private Sub cxtPatchMirrors_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cxtPatchMirrors.Click
        With Me.mnuPatchMirrors
            If cxtPatchMirrors.Checked = True Then
                .Visible = True
            Else
                .Visible = False
            End If
        End With
    End Sub

    ''' <summary>
    ''' The timer is turned off before anything else, so it runs one check per start-up. Because of
    ''' that, a tick arriving while a message box or the download is in progress cannot start a
    ''' second check.
    ''' </summary>
    Private Sub tmrUpdate_Tick(sender As System.Object, e As System.EventArgs) Handles tmrUpdate.Tick
        tmrUpdate.Enabled = False
        sUpdates()
        ' sCurrentPatch and sCurrentRealm run after sUpdates returns, whether the check found an
        ' update or ended in its error handler.
        sCurrentPatch()
        sCurrentRealm()
    End Sub

    ''' <summary>
    ''' Checks for a newer release by downloading a one-line version text to version.txt in the
    ''' start-up folder and comparing it with the running assembly's version. A result is shown when
    ''' an update exists or when blnUpdatesButton is True.
    ''' </summary>
    Public Sub sUpdates()
        Dim updateText As String = My.Application.Info.Version.ToString
        Dim updateNew As String
        Dim lstUpdate As String = Application.StartupPath & "\version.txt"
        Dim mbResultA As DialogResult

        Debug.Print(updateText)

        ' A leftover copy is removed first, because DownloadFile without its overwrite argument
        ' raises an error when the target already exists. A check that ended in errHandler leaves
        ' the file behind.
        If My.Computer.FileSystem.FileExists(lstUpdate) = True Then
            My.Computer.FileSystem.DeleteFile(lstUpdate)
        End If

        ' An unreachable update host, or a text that is no version, ends the check in errHandler.
        On Error GoTo errHandler
        ' The download is synchronous, so the form does not respond until it finishes or fails.
        My.Computer.Network.DownloadFile("http://updates.example/version.txt", lstUpdate)

        updateNew = My.Computer.FileSystem.ReadAllText(lstUpdate).Trim()
        Debug.Print(updateNew)

        ' Both values are compared as version numbers, part by part, so 1.0.10.0 is newer than
        ' 1.0.9.0. A line break that ends the downloaded text is trimmed off first.
        If New Version(updateText) >= New Version(updateNew) Then
            ' An equal or older published version produces a message only when the check came from
            ' the menu.
            If blnUpdatesButton = True Then
                MsgBox("There are no updates available at this time.", , "No Updates")
            End If
        ElseIf New Version(updateText) < New Version(updateNew) Then
            mbResultA = MessageBox.Show(Me, "Update available!" + vbCrLf + vbCrLf + "VERSIONS:" + vbCrLf + "Current: " + updateText + vbCrLf + "Update: " + updateNew + vbCrLf + vbCrLf + "Click OK to download.", "Check for Updates", MessageBoxButtons.OKCancel)

            If mbResultA = System.Windows.Forms.DialogResult.OK Then
                If My.Settings.vBrowser = True Then
                    frmBrowser.Show()
                    frmBrowser.webBrowser.Navigate("https://sourceforge.net/projects/switchex/files/")
                Else
                    Process.Start("https://sourceforge.net/projects/switchex/files/")
                End If
            Else
            End If
        Else
        End If

        ' Reached only when no error occurred. The version file is removed, and the flag is reset
        ' so the next check starts with no leftover file and a silent default.
        My.Computer.FileSystem.DeleteFile(lstUpdate)
        blnUpdatesButton = False
        Exit Sub

errHandler:
        ' The check at start stays silent, as the timer's check does when nothing is found.
        If blnUpdatesButton = True Then
            MsgBox("Error Number: " & Err.Number & vbCrLf _
                   & "Error Description: " & vbCrLf & Err.Description, MsgBoxStyle.OkOnly, "Error")
        End If
        ' The flag is reset here too, so a failed menu check does not make a later timer check
        ' show messages.
        blnUpdatesButton = False
    End Sub
End Class
