Imports System.IO

''' <summary>
''' Set Server, Open WoW, and the current realm and patch at the bottom.
''' </summary>
Module RealmTests
    ''' <summary>
    ''' Both paths are built from the harness folders, which stay the same for every test in the
    ''' run.
    ''' </summary>
    Private ReadOnly Realmlist As String = Path.Combine(Game, "realmlist.wtf")
    ''' <summary>
    ''' Wow.exe sits in the harness folder and prints the arguments it was started with.
    ''' </summary>
    Private ReadOnly WowExe As String = Path.Combine(Folder, "Wow.exe")

    ''' <summary>
    ''' Writes a two-line realmlist, stores both paths and adds two servers with distinct realm
    ''' addresses. The second line lets a test check that only the realmlist line is rewritten.
    ''' </summary>
    Private Sub GameFiles(ByVal firstLine As String)
        File.WriteAllText(Realmlist, firstLine & vbCrLf & "set patchlist patch.example" & vbCrLf)
        Sql("UPDATE WoWPath SET WoWRLPath = ?, WoWPathInfo = ?", Realmlist, WowExe)
        Sql("INSERT INTO ServerInfo VALUES ('Alpha', 'a.example', '', '', '', '')")
        Sql("INSERT INTO ServerInfo VALUES ('Bravo', 'b.example', '', '', '', '')")
    End Sub

    Public Sub SetServer_ReplacesTheRealmAndBacksUpOnce()
        GameFiles("set realmlist old.example")
        Dim main = StartMain()
        ' The grid lists the servers by name, so row 1 is Bravo.
        main.dgvServer.CurrentCell = main.dgvServer.Rows(1).Cells(0)
        Reply("Realmlist successfully changed to Bravo!", "OK")
        main.cmdSet.PerformClick()
        ' Only the realmlist line changes; the patchlist line and the line breaks are kept.
        Equal("set realmlist b.example" & vbCrLf & "set patchlist patch.example" & vbCrLf, File.ReadAllText(Realmlist), "realmlist.wtf")
        Equal("b.example", main.txtCurrentRealm.Text, "realm box")
        Dim backup = Path.Combine(Game, "realmlist.bak")
        ' The backup holds the file as it was before the first change.
        Equal("set realmlist old.example" & vbCrLf & "set patchlist patch.example" & vbCrLf, File.ReadAllText(backup), "realmlist.bak")
        ' The second change keeps the first backup.
        main.dgvServer.CurrentCell = main.dgvServer.Rows(0).Cells(0)
        Reply("Realmlist successfully changed to Alpha!", "OK")
        main.cmdSet.PerformClick()
        Equal("a.example", main.txtCurrentRealm.Text, "realm box")
        ' The second change must not overwrite realmlist.bak, so it still starts with old.example.
        Check(File.ReadAllText(backup).StartsWith("set realmlist old.example"), "realmlist.bak kept")
    End Sub

    Public Sub SetServer_WithTheRealmlistMissing_AsksForItAndStoresIt()
        Dim main = StartMain()
        ' With no server in the list, there is none to set.
        main.cmdSet.PerformClick()
        Sql("INSERT INTO ServerInfo VALUES ('Alpha', 'a.example', '', '', '', '')")
        main.RefreshServerListToolStripMenuItem.PerformClick()
        ' Cancelled, nothing is stored.
        Answer(Sub(box) Click(box, "Cancel"))
        main.cmdSet.PerformClick()
        Equal("C:\Program Files\World of Warcraft\realmlist.wtf", Rows("SELECT WoWRLPath FROM WoWPath")(0), "stored path after Cancel")
        File.WriteAllText(Realmlist, "set realmlist old.example" & vbCrLf)
        ' The answers are used in the order given: the open dialog first, then the success
        ' message.
        Pick(Realmlist)
        Reply("Realmlist Path successfully changed to '" & Realmlist & "'!", "OK")
        main.cmdSet.PerformClick()
        Equal(Realmlist, Rows("SELECT WoWRLPath FROM WoWPath")(0), "stored path")
        Equal("old.example", main.txtCurrentRealm.Text, "realm box")
    End Sub

    Public Sub CurrentRealm_ShowsTheRealmOrSaysWhatIsWrong()
        GameFiles("set realmlist old.example")
        Dim main = StartMain()
        ' The routine is called directly, so the box is refreshed without any button.
        Switchex.modServer.sCurrentRealm()
        Equal("old.example", main.txtCurrentRealm.Text, "realm box")
        ' A single line with no line break ends where the file ends.
        File.WriteAllText(Realmlist, "set realmlist solo.example")
        Switchex.modServer.sCurrentRealm()
        Equal("solo.example", main.txtCurrentRealm.Text, "realm box of a file with no line break")
        ' A realmlist line this short is rejected with the message below.
        File.WriteAllText(Realmlist, "set x" & vbCrLf)
        Reply("Something appears to be wrong with the length of your realmlist.wtf file. Try to restore a backup, and if that doesn't work, please find a default realmlist.wtf file somewhere.", "OK")
        Switchex.modServer.sCurrentRealm()
        File.Delete(Realmlist)
        ' With the file gone, the box shows a prompt instead of opening a dialog; no answer is
        ' queued.
        Switchex.modServer.sCurrentRealm()
        Equal("Please set your realmlist.wtf location.", main.txtCurrentRealm.Text, "realm box")
    End Sub

    Public Sub OpenWoW_StartsTheStoredGame()
        GameFiles("set realmlist old.example")
        Dim main = StartMain()
        ' The game prints its fixed text followed by its arguments joined with spaces, and
        ' ChildOutput trims the trailing space. An exact match means the game was started with no
        ' arguments.
        Equal("Wow.exe started with arguments:", ChildOutput(Sub() main.cmdWoW.PerformClick()), "the game's output")
    End Sub

    Public Sub OpenWoW_WithTheGameMissing_AsksForItStoresItAndShowsItsPatch()
        Dim main = StartMain()
        ' Cancelled, nothing is stored.
        Reply("The location that you have selected for Wow.exe does not exist or does not contain Wow.exe.", "OK")
        Answer(Sub(box) Click(box, "Cancel"))
        main.cmdWoW.PerformClick()
        Equal("C:\Program Files\World of Warcraft\Wow.exe", Rows("SELECT WoWPathInfo FROM WoWPath")(0), "stored path after Cancel")
        ' Three answers are queued in order: the missing-game message, the file dialog, then the
        ' success message.
        Reply("The location that you have selected for Wow.exe does not exist or does not contain Wow.exe.", "OK")
        Pick(WowExe)
        Reply("WoW Path successfully changed to '" & WowExe & "'!", "OK")
        main.cmdWoW.PerformClick()
        Equal(WowExe, Rows("SELECT WoWPathInfo FROM WoWPath")(0), "stored path")
        Equal("3.3.5.12340", main.txtCurrentPatch.Text, "patch box")
    End Sub

    Public Sub CurrentPatch_ShowsTheGamesVersionOrAsksForIt()
        GameFiles("set realmlist old.example")
        Dim main = StartMain()
        Switchex.modServer.sCurrentPatch()
        Equal("3.3.5.12340", main.txtCurrentPatch.Text, "patch box")
        ' Reset leaves the game folder empty, so the stored path names no file and the box must
        ' show the prompt.
        Sql("UPDATE WoWPath SET WoWPathInfo = ?", Path.Combine(Game, "Wow.exe"))
        Switchex.modServer.sCurrentPatch()
        Equal("Please set your WoW.exe location.", main.txtCurrentPatch.Text, "patch box")
    End Sub

End Module
