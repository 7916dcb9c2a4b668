''' <summary>
''' Applies a colour scheme to the windows, buttons, text boxes and server grid of frmMain, frmAdd,
''' frmEditServer and frmOptions, and saves or loads that scheme in the Colors table of
''' WoWServer.mdb. Each sSet routine copies the Color of one frmOptions.dlg* picker onto one kind of
''' control, each sReset routine puts back the matching built-in default, and sResetAllColors runs
''' all the resets. sInsertColors samples the colours now on screen from a few fixed controls and
''' writes them as ARGB integers, and sOpenColors reads them back and repaints the four forms. A
''' scheme therefore persists only if sInsertColors runs after the colours have been applied.
''' Because a Controls collection lists only direct children, buttons inside frmOptions' tab page
''' and group boxes are walked one container at a time.
''' </summary>
Module modColors

    ''' <summary>
    ''' Loop variable shared by every For Each in the set and reset routines; after a routine ends
    ''' it still holds the last control visited, and sOpenColors uses a local of the same name
    ''' instead.
    ''' </summary>
    Dim ctr As Control

    ''' <summary>
    ''' Copies frmOptions.dlgWinBack's colour onto the background of all four forms; child controls
    ''' whose BackColor was never set explicitly follow their form's.
    ''' </summary>
    Public Sub sSetWindowBack()

        ' frmMain is the form sInsertColors reads to save WinBack, so it must receive the colour
        ' for the choice to persist.
        frmMain.BackColor = frmOptions.dlgWinBack.Color
        frmAdd.BackColor = frmOptions.dlgWinBack.Color
        frmEditServer.BackColor = frmOptions.dlgWinBack.Color

        frmOptions.BackColor = frmOptions.dlgWinBack.Color

    End Sub

    ''' <summary>
    ''' Returns the four form backgrounds to Gainsboro, which is also the default sResetButtonBack
    ''' gives to buttons sitting directly on a form.
    ''' </summary>
    Public Sub sResetWindowBack()

        frmMain.BackColor = Color.Gainsboro
        frmAdd.BackColor = Color.Gainsboro
        frmEditServer.BackColor = Color.Gainsboro
        frmOptions.BackColor = Color.Gainsboro

    End Sub

    ''' <summary>
    ''' Returns the four forms' text colour to Black; controls whose ForeColor was never set
    ''' explicitly follow the form.
    ''' </summary>
    Public Sub sResetWindowFore()

        frmMain.ForeColor = Color.Black
        frmAdd.ForeColor = Color.Black
        frmEditServer.ForeColor = Color.Black
        frmOptions.ForeColor = Color.Black

    End Sub

    ''' <summary>
    ''' Copies frmOptions.dlgWinFore's colour to the four forms' ForeColor.
    ''' </summary>
    Public Sub sSetWindowFore()

        frmMain.ForeColor = frmOptions.dlgWinFore.Color
        frmAdd.ForeColor = frmOptions.dlgWinFore.Color
        frmEditServer.ForeColor = frmOptions.dlgWinFore.Color

        ' frmOptions is the form sInsertColors reads to save WinFore, so this assignment is what
        ' makes the choice persist.
        frmOptions.ForeColor = frmOptions.dlgWinFore.Color

    End Sub

    ''' <summary>
    ''' Only the grid lines of frmMain.dgvServer change, and sInsertColors reads this same property
    ''' to store DgvGrid.
    ''' </summary>
    Public Sub sSetDatagridviewGrid()

        frmMain.dgvServer.GridColor = frmOptions.dlgDgvGrid.Color

    End Sub

    Public Sub sResetDatagridviewGrid()

        ' LightGray is saved by sInsertColors as ARGB -2895917 (0xFFD3D3D3).
        frmMain.dgvServer.GridColor = Color.LightGray

    End Sub

    ''' <summary>
    ''' Restores black text in the text boxes that sit directly on frmAdd and frmEditServer, the
    ''' same set that sSetTextboxFore and sOpenColors colour; a text box inside a panel or group box
    ''' on those forms is not reached.
    ''' </summary>
    Public Sub sResetTextboxFore()

        For Each ctr In frmAdd.Controls

            If TypeOf ctr Is TextBox Then 'for textboxes
                ctr.ForeColor = Color.Black
            End If

        Next ctr

        For Each ctr In frmEditServer.Controls

            If TypeOf ctr Is TextBox Then 'for textboxes
                ctr.ForeColor = Color.Black
            End If

        Next ctr

    End Sub

    ''' <summary>
    ''' Copies frmOptions.dlgTxtFore's colour to those text boxes; sInsertColors later saves it by
    ''' reading frmAdd.txtServerName.
    ''' </summary>
    Public Sub sSetTextboxFore()

        For Each ctr In frmAdd.Controls

            If TypeOf ctr Is TextBox Then 'for textboxes
                ctr.ForeColor = frmOptions.dlgTxtFore.Color
            End If

        Next ctr

        For Each ctr In frmEditServer.Controls

            If TypeOf ctr Is TextBox Then 'for textboxes
                ctr.ForeColor = frmOptions.dlgTxtFore.Color
            End If

        Next ctr

    End Sub

    ''' <summary>
    ''' White is the default restored here; its ARGB value, -1, is what sInsertColors would then
    ''' store as TxtBack.
    ''' </summary>
    Public Sub sResetTextboxBack()

        For Each ctr In frmAdd.Controls

            If TypeOf ctr Is TextBox Then 'for textboxes
                ctr.BackColor = Color.White
            End If

        Next ctr

        For Each ctr In frmEditServer.Controls

            If TypeOf ctr Is TextBox Then 'for textboxes
                ctr.BackColor = Color.White
            End If

        Next ctr

    End Sub

    ''' <summary>
    ''' Copies frmOptions.dlgTxtBack's colour to the same text boxes; frmAdd.txtServerName is the
    ''' one sampled when saving.
    ''' </summary>
    Public Sub sSetTextboxBack()

        For Each ctr In frmAdd.Controls

            If TypeOf ctr Is TextBox Then 'for textboxes
                ctr.BackColor = frmOptions.dlgTxtBack.Color
            End If

        Next ctr

        For Each ctr In frmEditServer.Controls

            If TypeOf ctr Is TextBox Then 'for textboxes
                ctr.BackColor = frmOptions.dlgTxtBack.Color
            End If

        Next ctr

    End Sub

    ''' <summary>
    ''' Sets every button's text to Black, first on each form's direct children and then inside
    ''' frmOptions' tabColors page and nine gpb group boxes, whose buttons are not in
    ''' frmOptions.Controls itself. The same ten containers appear in sResetButtonBack, both button
    ''' set routines and sOpenColors; a container added to one list but not the others leaves its
    ''' buttons with a stale colour.
    ''' </summary>
    Public Sub sResetButtonFore()

        For Each ctr In frmEditServer.Controls

            If TypeOf ctr Is Button Then
                ctr.ForeColor = Color.Black
            End If

        Next ctr

        For Each ctr In frmAdd.Controls

            If TypeOf ctr Is Button Then
                ctr.ForeColor = Color.Black
            End If

        Next ctr

        For Each ctr In frmMain.Controls

            If TypeOf ctr Is Button Then
                ctr.ForeColor = Color.Black
            End If

        Next ctr

        For Each ctr In frmOptions.Controls

            If TypeOf ctr Is Button Then
                ctr.ForeColor = Color.Black
            End If

        Next ctr

        ' Each container is searched one level deep only, so a button nested a further level down
        ' is not reached.
        For Each ctr In frmOptions.tabColors.Controls

            If TypeOf ctr Is Button Then
                ctr.ForeColor = Color.Black
            End If

        Next ctr

        For Each ctr In frmOptions.gpbSize.Controls

            If TypeOf ctr Is Button Then
                ctr.ForeColor = Color.Black
            End If

        Next ctr

        For Each ctr In frmOptions.gpbRestore.Controls

            If TypeOf ctr Is Button Then
                ctr.ForeColor = Color.Black
            End If

        Next ctr

        For Each ctr In frmOptions.gpbLocations.Controls

            If TypeOf ctr Is Button Then
                ctr.ForeColor = Color.Black
            End If

        Next ctr

        For Each ctr In frmOptions.gpbBackup.Controls

            If TypeOf ctr Is Button Then
                ctr.ForeColor = Color.Black
            End If

        Next ctr

        For Each ctr In frmOptions.gpbDelete.Controls

            If TypeOf ctr Is Button Then
                ctr.ForeColor = Color.Black
            End If

        Next ctr

        For Each ctr In frmOptions.gpbBtnColors.Controls

            If TypeOf ctr Is Button Then
                ctr.ForeColor = Color.Black
            End If

        Next ctr

        For Each ctr In frmOptions.gpbDgvColors.Controls

            If TypeOf ctr Is Button Then
                ctr.ForeColor = Color.Black
            End If

        Next ctr

        For Each ctr In frmOptions.gpbTxtColors.Controls

            If TypeOf ctr Is Button Then
                ctr.ForeColor = Color.Black
            End If

        Next ctr

        For Each ctr In frmOptions.gpbWinColors.Controls

            If TypeOf ctr Is Button Then
                ctr.ForeColor = Color.Black
            End If

        Next ctr

    End Sub

    ''' <summary>
    ''' Uses two defaults: Gainsboro for buttons directly on a form and Transparent for buttons in
    ''' frmOptions' ten containers, so those show their container's background. sOpenColors keeps
    ''' the same split through its BtnBack and BtnBackTab values.
    ''' </summary>
    Public Sub sResetButtonBack()

        For Each ctr In frmEditServer.Controls

            If TypeOf ctr Is Button Then
                ctr.BackColor = Color.Gainsboro
            End If

        Next ctr

        For Each ctr In frmAdd.Controls

            If TypeOf ctr Is Button Then
                ctr.BackColor = Color.Gainsboro
            End If

        Next ctr

        For Each ctr In frmMain.Controls

            If TypeOf ctr Is Button Then
                ctr.BackColor = Color.Gainsboro
            End If

        Next ctr

        For Each ctr In frmOptions.Controls

            If TypeOf ctr Is Button Then
                ctr.BackColor = Color.Gainsboro
            End If

        Next ctr

        ' Transparent has ARGB value 16777215 (alpha 0); if frmOptions.cmdResetAllColors sits in
        ' one of these containers, that is what sInsertColors saves as BtnBackTab.
        For Each ctr In frmOptions.tabColors.Controls

            If TypeOf ctr Is Button Then
                ctr.BackColor = Color.Transparent
            End If

        Next ctr

        For Each ctr In frmOptions.gpbRestore.Controls

            If TypeOf ctr Is Button Then
                ctr.BackColor = Color.Transparent
            End If

        Next ctr

        For Each ctr In frmOptions.gpbBackup.Controls

            If TypeOf ctr Is Button Then
                ctr.BackColor = Color.Transparent
            End If

        Next ctr

        For Each ctr In frmOptions.gpbSize.Controls

            If TypeOf ctr Is Button Then
                ctr.BackColor = Color.Transparent
            End If

        Next ctr

        For Each ctr In frmOptions.gpbDelete.Controls

            If TypeOf ctr Is Button Then
                ctr.BackColor = Color.Transparent
            End If

        Next ctr

        For Each ctr In frmOptions.gpbLocations.Controls

            If TypeOf ctr Is Button Then
                ctr.BackColor = Color.Transparent
            End If

        Next ctr

        For Each ctr In frmOptions.gpbBtnColors.Controls

            If TypeOf ctr Is Button Then
                ctr.BackColor = Color.Transparent
            End If

        Next ctr

        For Each ctr In frmOptions.gpbDgvColors.Controls

            If TypeOf ctr Is Button Then
                ctr.BackColor = Color.Transparent
            End If

        Next ctr

        For Each ctr In frmOptions.gpbTxtColors.Controls

            If TypeOf ctr Is Button Then
                ctr.BackColor = Color.Transparent
            End If

        Next ctr

        For Each ctr In frmOptions.gpbWinColors.Controls

            If TypeOf ctr Is Button Then
                ctr.BackColor = Color.Transparent
            End If

        Next ctr

    End Sub

    ''' <summary>
    ''' Applies frmOptions.dlgBtnFore's colour to every button on the four forms and in the ten
    ''' frmOptions containers; frmMain.cmdAdd is the button sInsertColors reads to save BtnFore.
    ''' </summary>
    Public Sub sSetButtonFore()

        For Each ctr In frmEditServer.Controls

            If TypeOf ctr Is Button Then
                ctr.ForeColor = frmOptions.dlgBtnFore.Color
            End If

        Next ctr

        For Each ctr In frmAdd.Controls

            If TypeOf ctr Is Button Then
                ctr.ForeColor = frmOptions.dlgBtnFore.Color
            End If

        Next ctr

        For Each ctr In frmMain.Controls

            If TypeOf ctr Is Button Then
                ctr.ForeColor = frmOptions.dlgBtnFore.Color
            End If

        Next ctr

        For Each ctr In frmOptions.Controls

            If TypeOf ctr Is Button Then
                ctr.ForeColor = frmOptions.dlgBtnFore.Color
            End If

        Next ctr

        For Each ctr In frmOptions.tabColors.Controls

            If TypeOf ctr Is Button Then
                ctr.ForeColor = frmOptions.dlgBtnFore.Color
            End If

        Next ctr

        For Each ctr In frmOptions.gpbSize.Controls

            If TypeOf ctr Is Button Then
                ctr.ForeColor = frmOptions.dlgBtnFore.Color
            End If

        Next ctr

        For Each ctr In frmOptions.gpbLocations.Controls

            If TypeOf ctr Is Button Then
                ctr.ForeColor = frmOptions.dlgBtnFore.Color
            End If

        Next ctr

        For Each ctr In frmOptions.gpbRestore.Controls

            If TypeOf ctr Is Button Then
                ctr.ForeColor = frmOptions.dlgBtnFore.Color
            End If

        Next ctr

        For Each ctr In frmOptions.gpbBackup.Controls

            If TypeOf ctr Is Button Then
                ctr.ForeColor = frmOptions.dlgBtnFore.Color
            End If

        Next ctr

        For Each ctr In frmOptions.gpbDelete.Controls

            If TypeOf ctr Is Button Then
                ctr.ForeColor = frmOptions.dlgBtnFore.Color
            End If

        Next ctr

        For Each ctr In frmOptions.gpbBtnColors.Controls

            If TypeOf ctr Is Button Then
                ctr.ForeColor = frmOptions.dlgBtnFore.Color
            End If

        Next ctr

        For Each ctr In frmOptions.gpbDgvColors.Controls

            If TypeOf ctr Is Button Then
                ctr.ForeColor = frmOptions.dlgBtnFore.Color
            End If

        Next ctr

        For Each ctr In frmOptions.gpbTxtColors.Controls

            If TypeOf ctr Is Button Then
                ctr.ForeColor = frmOptions.dlgBtnFore.Color
            End If

        Next ctr

        For Each ctr In frmOptions.gpbWinColors.Controls

            If TypeOf ctr Is Button Then
                ctr.ForeColor = frmOptions.dlgBtnFore.Color
            End If

        Next ctr

    End Sub

    ''' <summary>
    ''' Unlike sResetButtonBack and sOpenColors, this gives buttons in the nested frmOptions
    ''' containers the same dlgBtnBack colour as top-level buttons, so the two-colour split is
    ''' replaced by one colour.
    ''' </summary>
    Public Sub sSetButtonBack()

        For Each ctr In frmEditServer.Controls

            If TypeOf ctr Is Button Then
                ctr.BackColor = frmOptions.dlgBtnBack.Color
            End If

        Next ctr

        For Each ctr In frmAdd.Controls

            If TypeOf ctr Is Button Then
                ctr.BackColor = frmOptions.dlgBtnBack.Color
            End If

        Next ctr

        For Each ctr In frmMain.Controls

            If TypeOf ctr Is Button Then
                ctr.BackColor = frmOptions.dlgBtnBack.Color
            End If

        Next ctr

        For Each ctr In frmOptions.Controls

            If TypeOf ctr Is Button Then
                ctr.BackColor = frmOptions.dlgBtnBack.Color
            End If

        Next ctr

        For Each ctr In frmOptions.tabColors.Controls

            If TypeOf ctr Is Button Then
                ctr.BackColor = frmOptions.dlgBtnBack.Color
            End If

        Next ctr

        For Each ctr In frmOptions.gpbLocations.Controls

            If TypeOf ctr Is Button Then
                ctr.BackColor = frmOptions.dlgBtnBack.Color
            End If

        Next ctr

        For Each ctr In frmOptions.gpbRestore.Controls

            If TypeOf ctr Is Button Then
                ctr.BackColor = frmOptions.dlgBtnBack.Color
            End If

        Next ctr

        For Each ctr In frmOptions.gpbBackup.Controls

            If TypeOf ctr Is Button Then
                ctr.BackColor = frmOptions.dlgBtnBack.Color
            End If

        Next ctr

        For Each ctr In frmOptions.gpbSize.Controls

            If TypeOf ctr Is Button Then
                ctr.BackColor = frmOptions.dlgBtnBack.Color
            End If

        Next ctr

        For Each ctr In frmOptions.gpbDelete.Controls

            If TypeOf ctr Is Button Then
                ctr.BackColor = frmOptions.dlgBtnBack.Color
            End If

        Next ctr

        For Each ctr In frmOptions.gpbBtnColors.Controls

            If TypeOf ctr Is Button Then
                ctr.BackColor = frmOptions.dlgBtnBack.Color
            End If

        Next ctr

        For Each ctr In frmOptions.gpbDgvColors.Controls

            If TypeOf ctr Is Button Then
                ctr.BackColor = frmOptions.dlgBtnBack.Color
            End If

        Next ctr

        For Each ctr In frmOptions.gpbTxtColors.Controls

            If TypeOf ctr Is Button Then
                ctr.BackColor = frmOptions.dlgBtnBack.Color
            End If

        Next ctr

        For Each ctr In frmOptions.gpbWinColors.Controls

            If TypeOf ctr Is Button Then
                ctr.BackColor = frmOptions.dlgBtnBack.Color
            End If

        Next ctr

    End Sub
    ''' <summary>
    ''' Returns every scheme element to its default; each reset writes its own set of properties, so
    ''' the order of the calls does not change the result. Nothing reaches the database here, and
    ''' sInsertColors must run for the defaults to be kept.
    ''' </summary>
    Public Sub sResetAllColors()

        sResetButtonBack()
        sResetButtonFore()
        sResetTextboxBack()
        sResetTextboxBack()
        sResetTextboxFore()
        sResetDatagridviewGrid()
        sResetDatagridviewGrid()
        sResetWindowBack()
        sResetWindowFore()

    End Sub

    ''' <summary>
    ''' Saves the scheme currently on screen rather than the picker colours, reading one sample
    ''' control per setting, so whatever the set, reset or open routines last applied is what is
    ''' stored. Each colour is written as its signed 32-bit ARGB value, the form sOpenColors turns
    ''' back into a Color.
    ''' </summary>
    Public Sub sInsertColors()

        Dim btnBk As Integer
        Dim btnBkTab As String
        Dim btnFr As Integer
        Dim cnStart As ADODB.Connection
        Dim dgvGrid As Integer
        Dim strCon As String
        Dim stSQL As String
        Dim txtBk As Integer
        Dim txtFr As Integer


        ' Jet 4.0 provider pointing at WoWServer.mdb in the application's start-up folder;
        ' sOpenColors builds the identical string, so both routines use the same file.
        strCon = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Application.StartupPath & "\WoWServer.mdb;Persist Security Info=False"

        cnStart = New ADODB.Connection

        cnStart.ConnectionString = strCon

        cnStart.Open()

        ' The first connection is closed before the variable takes the second.
        cnStart.Close()

        cnStart = New ADODB.Connection

        cnStart.ConnectionString = strCon

        ' The UPDATE below runs on this second connection, which is closed right after it.
        cnStart.Open()

        ' ToArgb puts alpha in the top byte of a signed Integer, so opaque colours come out
        ' negative: Gainsboro gives -2302756 (0xFFDCDCDC) and Black gives -16777216.
        Dim winBk As Integer = frmMain.BackColor.ToArgb
        Dim winFr As Integer = frmOptions.ForeColor.ToArgb
        btnBk = frmOptions.OK_Button.BackColor.ToArgb
        btnFr = frmMain.cmdAdd.ForeColor.ToArgb
        txtBk = frmAdd.txtServerName.BackColor.ToArgb
        txtFr = frmAdd.txtServerName.ForeColor.ToArgb
        ' btnBkTab is a String, so the Integer from ToArgb becomes its decimal text here and
        ' enters the SQL just as the Integers do; Transparent, for example, becomes 16777215.
        btnBkTab = frmOptions.cmdResetAllColors.BackColor.ToArgb
        dgvGrid = frmMain.dgvServer.GridColor.ToArgb


        stSQL = ""
        stSQL = stSQL & "UPDATE `Colors` "
        ' Values are joined in as plain decimal numbers, minus signs included, e.g. SET `WinBack`
        ' = -2302756. With no WHERE clause every row of Colors is changed, and nothing is
        ' inserted, so the table must already hold the row sOpenColors reads.
        stSQL = stSQL & "SET `WinBack` = " & winBk & ", `WinFore` = " & winFr & ", `BtnBack` = " & btnBk & ", `BtnFore` = " & btnFr & ", `TxtBack` = " & txtBk & ", `TxtFore` = " & txtFr & ", `BtnBackTab` = " & btnBkTab & ", `DgvGrid` = " & dgvGrid

        cnStart.Execute(stSQL)
        cnStart.Close()

    End Sub
    ''' <summary>
    ''' Loads the saved scheme from the Colors table and applies it straight to the controls without
    ''' touching the frmOptions.dlg* pickers, so a later sSet routine still uses whatever colour its
    ''' picker holds. Text boxes are coloured only on frmAdd and frmEditServer, the grid only on
    ''' frmMain, and buttons on all four forms and in the ten frmOptions containers.
    ''' </summary>
    Public Sub sOpenColors()

        Dim btnBk As System.Drawing.Color
        Dim btnBkTab As System.Drawing.Color
        Dim btnFr As System.Drawing.Color
        Dim cnStart As ADODB.Connection
        ' This local hides the module-level ctr for the loops in this routine.
        Dim ctr As Control
        Dim rsStart As ADODB.Recordset
        Dim strCon As String
        Dim stSQL As String
        Dim txtBk As System.Drawing.Color
        Dim txtFr As System.Drawing.Color

        strCon = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Application.StartupPath & "\WoWServer.mdb;Persist Security Info=False"

        cnStart = New ADODB.Connection

        cnStart.ConnectionString = strCon

        cnStart.Open()

        rsStart = New ADODB.Recordset
        rsStart.ActiveConnection = cnStart

        With rsStart

            ' A client-side cursor fetches the result into the recordset; the code below only
            ' reads from it.
            .CursorLocation = ADODB.CursorLocationEnum.adUseClient
            .CursorType = ADODB.CursorTypeEnum.adOpenDynamic
            .LockType = ADODB.LockTypeEnum.adLockOptimistic

            stSQL = ""
            stSQL = stSQL & "SELECT WinBack, WinFore, BtnBack, BtnFore, TxtBack, TxtFore, BtnBackTab, DgvGrid "
            stSQL = stSQL & "FROM Colors "

            ' Opening with just the SQL text relies on the ActiveConnection assigned above.
            .Open(stSQL)

            ' BOF and EOF are both true only when the query returned no rows; then no colour is
            ' applied, the forms keep what they have and a message box is the sole signal.
            If .BOF And .EOF Then
                MsgBox("The following error has occurred: " & Err.Description)
            Else
                ' Only the first row is used; any further rows in Colors are ignored.
                .MoveFirst()

                ' Stored integers go to FromArgb unchanged, so -2302756 comes back as opaque
                ' Gainsboro and 16777215 as a colour with alpha 0, the value sResetButtonBack
                ' gives nested buttons.
                Dim winBk As System.Drawing.Color = System.Drawing.Color.FromArgb(.Fields("WinBack").Value)
                Dim winFr As System.Drawing.Color = System.Drawing.Color.FromArgb(.Fields("WinFore").Value)
                btnBk = System.Drawing.Color.FromArgb(.Fields("BtnBack").Value)
                btnFr = System.Drawing.Color.FromArgb(.Fields("BtnFore").Value)
                txtBk = System.Drawing.Color.FromArgb(.Fields("TxtBack").Value)
                txtFr = System.Drawing.Color.FromArgb(.Fields("TxtFore").Value)
                btnBkTab = System.Drawing.Color.FromArgb(.Fields("BtnBackTab").Value)
                Dim dgvGrid As System.Drawing.Color = System.Drawing.Color.FromArgb(.Fields("DgvGrid").Value)

                ' Window colours go to all four forms, the same forms sSetWindowBack and
                ' sSetWindowFore cover.
                frmMain.BackColor = winBk
                frmAdd.BackColor = winBk
                frmEditServer.BackColor = winBk
                frmOptions.BackColor = winBk

                frmMain.ForeColor = winFr
                frmAdd.ForeColor = winFr
                frmEditServer.ForeColor = winFr
                frmOptions.ForeColor = winFr

                ' A control matches at most one of the two TypeOf tests, so text boxes and buttons
                ' get their own colours in one pass over each form.
                For Each ctr In frmAdd.Controls

                    If TypeOf ctr Is TextBox Then 'for textboxes
                        ctr.ForeColor = txtFr 'for textboxes
                        ctr.BackColor = txtBk
                    End If

                    If TypeOf ctr Is Button Then
                        ctr.ForeColor = btnFr
                        ctr.BackColor = btnBk
                    End If

                Next ctr

                For Each ctr In frmEditServer.Controls

                    If TypeOf ctr Is TextBox Then 'for textboxes
                        ctr.ForeColor = txtFr 'for textboxes
                        ctr.BackColor = txtBk
                    End If

                    If TypeOf ctr Is Button Then
                        ctr.ForeColor = btnFr
                        ctr.BackColor = btnBk
                    End If

                Next ctr

                ' Any DataGridView directly on frmMain gets the grid colour, not only dgvServer,
                ' which is the grid sInsertColors reads back.
                For Each ctr In frmMain.Controls

                    If TypeOf ctr Is DataGridView Then
                        DirectCast(ctr, DataGridView).GridColor = dgvGrid
                    End If

                    If TypeOf ctr Is Button Then
                        ctr.ForeColor = btnFr
                        ctr.BackColor = btnBk
                    End If

                Next ctr

                ' Buttons directly on frmOptions take BtnBack, the same as buttons on the other
                ' forms.
                For Each ctr In frmOptions.Controls

                    If TypeOf ctr Is Button Then
                        ctr.ForeColor = btnFr
                        ctr.BackColor = btnBk
                    End If

                Next ctr

                ' From here on, buttons in the ten nested containers take BtnBackTab as background
                ' instead of BtnBack, matching the Gainsboro and Transparent split in
                ' sResetButtonBack; their text colour is still BtnFore.
                For Each ctr In frmOptions.tabColors.Controls

                    If TypeOf ctr Is Button Then
                        ctr.ForeColor = btnFr
                        ctr.BackColor = btnBkTab
                    End If

                Next ctr

                For Each ctr In frmOptions.gpbSize.Controls

                    If TypeOf ctr Is Button Then
                        ctr.ForeColor = btnFr
                        ctr.BackColor = btnBkTab
                    End If

                Next ctr

                For Each ctr In frmOptions.gpbRestore.Controls

                    If TypeOf ctr Is Button Then
                        ctr.ForeColor = btnFr
                        ctr.BackColor = btnBkTab
                    End If

                Next ctr

                For Each ctr In frmOptions.gpbLocations.Controls

                    If TypeOf ctr Is Button Then
                        ctr.ForeColor = btnFr
                        ctr.BackColor = btnBkTab
                    End If

                Next ctr

                For Each ctr In frmOptions.gpbBackup.Controls

                    If TypeOf ctr Is Button Then
                        ctr.ForeColor = btnFr
                        ctr.BackColor = btnBkTab
                    End If

                Next ctr

                For Each ctr In frmOptions.gpbDelete.Controls

                    If TypeOf ctr Is Button Then
                        ctr.ForeColor = btnFr
                        ctr.BackColor = btnBkTab
                    End If

                Next ctr

                For Each ctr In frmOptions.gpbBtnColors.Controls

                    If TypeOf ctr Is Button Then
                        ctr.ForeColor = btnFr
                        ctr.BackColor = btnBkTab
                    End If

                Next ctr

                For Each ctr In frmOptions.gpbDgvColors.Controls

                    If TypeOf ctr Is Button Then
                        ctr.ForeColor = btnFr
                        ctr.BackColor = btnBkTab
                    End If

                Next ctr

                For Each ctr In frmOptions.gpbTxtColors.Controls

                    If TypeOf ctr Is Button Then
                        ctr.ForeColor = btnFr
                        ctr.BackColor = btnBkTab
                    End If

                Next ctr

                For Each ctr In frmOptions.gpbWinColors.Controls

                    If TypeOf ctr Is Button Then
                        ctr.ForeColor = btnFr
                        ctr.BackColor = btnBkTab
                    End If

                Next ctr

            End If

        End With

        ' Closing the connection also closes its recordset.
        cnStart.Close()

    End Sub

End Module
