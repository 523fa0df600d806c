' Keeps the find and replace formatting choices in step across three places: the toolbar menus,
' the checkboxes and font controls on the option tabs, and the per-row columns of the
' lstFindReplace grid. Toolbar clicks push a menu item's checked state into its matching checkbox
' through chkFormat. Each DropDownOpening handler pulls the checkboxes back into its menu before
' the menu shows, so the two views agree whenever the menu is visible. addToList checks the find
' word and appends a row, then addWordToGrid copies every current option into that row's named
' columns and cell styles. Clicking a grid cell runs showPanelFormat, which places the format
' panel and clears startFormat so that getSelectedItemsFormatting can load the row's stored
' options back into the panel's controls.
Partial Public Class frmMain
    Inherits Form

    ''' <summary>
    ''' Copies the font dialog's font into the given name, size and style controls, so one routine
    ''' serves both the find and replace sides. A cancelled dialog leaves them as they are.
    ''' </summary>
    Sub getFontDetails(fontName As ComboBox, fontSize As ComboBox, fontBold As CheckBox, fontItalic As CheckBox, fontUnderline As CheckBox, fontStrike As CheckBox)
        If FontDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        fontName.Text = FontDialog1.Font.Name
        ' FontDialog sizes are Single points and can be fractional; Math.Round rounds half to
        ' even, so 10.5 shows as 10 and 11.5 as 12, and the result becomes text for the combo box.
        fontSize.Text = Math.Round(CDbl(FontDialog1.Font.Size))
        fontBold.Checked = FontDialog1.Font.Bold
        fontItalic.Checked = FontDialog1.Font.Italic
        fontUnderline.Checked = FontDialog1.Font.Underline
        fontStrike.Checked = FontDialog1.Font.Strikeout
    End Sub

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' Find Toolbar Options
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub tlbFindColor_Click(sender As Object, e As EventArgs) Handles tlbFindColor.Click
        ' Tab 1 holds the find options, so the colour picked next is shown in its control; the
        ' switch also runs tabOptions_SelectedIndexChanged, which moves focus to the find word
        ' box.
        tabOptions.SelectedIndex = 1
        If ColorDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        txtFColor.SelectedColor = ColorDialog1.Color
    End Sub

    Private Sub tlbFindHighlight_Click(sender As Object, e As EventArgs) Handles tlbFindHighlight.Click
        ' Copies the menu item's checked state into the checkbox; tlbFindFormat_Click copies it
        ' the other way.
        chkFindInHighlight.Checked = tlbFindHighlight.Checked
    End Sub

    Private Sub tlbFindAllCaps_Click(sender As Object, e As EventArgs) Handles tlbFindAllCaps.Click
        ' Each advanced-format handler passes the clicked item and its tab checkbox to chkFormat,
        ' and the cast expects the sender to be a ToolStripMenuItem.
        chkFormat(CType(sender, ToolStripMenuItem), chkFAll)
    End Sub
    ''' <summary>
    ''' Pushes one menu item's checked state into one checkbox and is shared by every find and
    ''' replace format handler. Any exception raised while setting the checkbox is caught and
    ''' dropped, so the click carries on without a message.
    ''' </summary>
    Sub chkFormat(menuItem As ToolStripMenuItem, chkBoxToCheck As CheckBox)
        Try
            chkBoxToCheck.Checked = menuItem.Checked
        Catch ex As Exception

        End Try
    End Sub
    Private Sub tlbFindSmallCaps_Click(sender As Object, e As EventArgs) Handles tlbFindSmallCaps.Click
        chkFormat(CType(sender, ToolStripMenuItem), chkFSmall)
    End Sub

    Private Sub tlbFindSuperscript_Click(sender As Object, e As EventArgs) Handles tlbFindSuperscript.Click
        chkFormat(CType(sender, ToolStripMenuItem), chkFSup)
    End Sub

    Private Sub tlbFindSubscript_Click(sender As Object, e As EventArgs) Handles tlbFindSubscript.Click
        chkFormat(CType(sender, ToolStripMenuItem), chkFSub)
    End Sub

    Private Sub tlbFindDoublestrike_Click(sender As Object, e As EventArgs) Handles tlbFindDoublestrike.Click
        chkFormat(CType(sender, ToolStripMenuItem), chkFDblStr)
    End Sub

    Private Sub tlbFindShadow_Click(sender As Object, e As EventArgs) Handles tlbFindShadow.Click
        chkFormat(CType(sender, ToolStripMenuItem), chkFShadow)
    End Sub

    Private Sub tlbFindOutline_Click(sender As Object, e As EventArgs) Handles tlbFindOutline.Click
        chkFormat(CType(sender, ToolStripMenuItem), chkFOutline)
    End Sub

    Private Sub tlbFindEmboss_Click(sender As Object, e As EventArgs) Handles tlbFindEmboss.Click
        chkFormat(CType(sender, ToolStripMenuItem), chkFEmboss)
    End Sub

    Private Sub tlbFindEngrave_Click(sender As Object, e As EventArgs) Handles tlbFindEngrave.Click
        chkFormat(CType(sender, ToolStripMenuItem), chkFEngrave)
    End Sub

    Private Sub tlbFindHidden_Click(sender As Object, e As EventArgs) Handles tlbFindHidden.Click
        chkFormat(CType(sender, ToolStripMenuItem), chkFHidden)
    End Sub

    Private Sub tlbFindFormat_Click(sender As Object, e As EventArgs) Handles tlbFindFormat.Click
        tabOptions.SelectedIndex = 1
        ' After switching to the find tab, pulls the checkbox state back into the highlight menu
        ' item, the reverse of tlbFindHighlight_Click.
        tlbFindHighlight.Checked = chkFindInHighlight.Checked
    End Sub

    Private Sub tlbFindAdvanceMenu_DropDownOpening(sender As Object, e As EventArgs) Handles tlbFindAdvanceMenu.DropDownOpening
        ' Runs just before the advanced menu shows, so each item reflects its checkbox even if
        ' that checkbox was changed on the tab after the menu last closed; the click handlers
        ' carry changes the other way.
        tlbFindAllCaps.Checked = chkFAll.Checked
        tlbFindSmallCaps.Checked = chkFSmall.Checked
        tlbFindDoublestrike.Checked = chkFDblStr.Checked
        tlbFindEmboss.Checked = chkFEmboss.Checked
        tlbFindEngrave.Checked = chkFEngrave.Checked
        tlbFindOutline.Checked = chkFOutline.Checked
        tlbFindShadow.Checked = chkFShadow.Checked
        tlbFindHidden.Checked = chkFHidden.Checked
        tlbFindSubscript.Checked = chkFSub.Checked
        tlbFindSuperscript.Checked = chkFSup.Checked
    End Sub
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' Replace Toolbar
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub tlbReplaceFont_Click(sender As Object, e As EventArgs) Handles tlbReplaceFont.Click
        ' Tab 2 holds the replace options. When chkEmpty is checked,
        ' tabOptions_SelectedIndexChanged sends the tab back to 0, but the font dialog still opens
        ' and fills the replace controls.
        tabOptions.SelectedIndex = 2
        getFontDetails(cmbFontNameReplace, cmbFontSizeReplace, chkRBold, chkRItalic, chkRUnder, chkRStr)
    End Sub

    Private Sub tlbReplaceColor_Click(sender As Object, e As EventArgs) Handles tlbReplaceColor.Click
        tabOptions.SelectedIndex = 2
        ' Both settings stay on the shared ColorDialog1 after this call, so later find-colour and
        ' highlight picks through the same dialog keep them as well.
        ColorDialog1.SolidColorOnly = True
        ColorDialog1.AnyColor = False
        If ColorDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        txtRColor.SelectedColor = ColorDialog1.Color
    End Sub

    Private Sub tlbReplaceHighlight_Click(sender As Object, e As EventArgs) Handles tlbReplaceHighlight.Click
        tabOptions.SelectedIndex = 2
        If ColorDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        ' The picked colour becomes the replacement background; addWordToGrid treats an empty
        ' colour here as a transparent background.
        bckRColor.SelectedColor = ColorDialog1.Color
    End Sub

    Private Sub tlbReplaceAllCaps_Click(sender As Object, e As EventArgs) Handles tlbReplaceAllCaps.Click
        chkFormat(CType(sender, ToolStripMenuItem), chkRAll)
    End Sub

    Private Sub tlbReplaceSmallCaps_Click(sender As Object, e As EventArgs) Handles tlbReplaceSmallCaps.Click
        chkFormat(CType(sender, ToolStripMenuItem), chkRSmall)
    End Sub

    Private Sub tlbReplaceSuperscript_Click(sender As Object, e As EventArgs) Handles tlbReplaceSuperscript.Click
        chkFormat(CType(sender, ToolStripMenuItem), chkRSup)
    End Sub

    Private Sub tlbReplaceSubscript_Click(sender As Object, e As EventArgs) Handles tlbReplaceSubscript.Click
        chkFormat(CType(sender, ToolStripMenuItem), chkRSub)
    End Sub

    Private Sub tlbReplaceDoublestrike_Click(sender As Object, e As EventArgs) Handles tlbReplaceDoublestrike.Click
        chkFormat(CType(sender, ToolStripMenuItem), chkRDblStr)
    End Sub


    Private Sub tlbReplaceShadow_Click(sender As Object, e As EventArgs) Handles tlbReplaceShadow.Click
        chkFormat(CType(sender, ToolStripMenuItem), chkRShadow)
    End Sub

    Private Sub tlbReplaceOutline_Click(sender As Object, e As EventArgs) Handles tlbReplaceOutline.Click
        chkFormat(CType(sender, ToolStripMenuItem), chkROutline)
    End Sub

    Private Sub tlbReplaceEmboss_Click(sender As Object, e As EventArgs) Handles tlbReplaceEmboss.Click
        chkFormat(CType(sender, ToolStripMenuItem), chkREmboss)
    End Sub

    Private Sub tlbReplaceEngrave_Click(sender As Object, e As EventArgs) Handles tlbReplaceEngrave.Click
        chkFormat(CType(sender, ToolStripMenuItem), chkREngrave)
    End Sub
    Private Sub tlbReplaceHidden_Click(sender As Object, e As EventArgs) Handles tlbReplaceHidden.Click
        chkFormat(CType(sender, ToolStripMenuItem), chkRHidden)
    End Sub
    Private Sub tlbReplaceNormal_Click(sender As Object, e As EventArgs) Handles tlbReplaceNormal.Click
        ' chkNormalText has no find-side counterpart, so the replace menu's opening sync includes
        ' this item and the find menu's sync does not.
        chkFormat(CType(sender, ToolStripMenuItem), chkNormalText)
    End Sub

    Private Sub tlbReplaceFormat_Click(sender As Object, e As EventArgs) Handles tlbReplaceFormat.Click
        tabOptions.SelectedIndex = 2
    End Sub

    Private Sub tlbReplaceAdvanceMenu_DropDownOpening(sender As Object, e As EventArgs) Handles tlbReplaceAdvanceMenu.DropDownOpening
        ' The same pull-before-show sync as the find menu, with the normal-text item added.
        tlbReplaceNormal.Checked = chkNormalText.Checked
        tlbReplaceAllCaps.Checked = chkRAll.Checked
        tlbReplaceSmallCaps.Checked = chkRSmall.Checked
        tlbReplaceDoublestrike.Checked = chkRDblStr.Checked
        tlbReplaceEmboss.Checked = chkREmboss.Checked
        tlbReplaceEngrave.Checked = chkREngrave.Checked
        tlbReplaceOutline.Checked = chkROutline.Checked
        tlbReplaceShadow.Checked = chkRShadow.Checked
        tlbReplaceHidden.Checked = chkRHidden.Checked
        tlbReplaceSubscript.Checked = chkRSub.Checked
        tlbReplaceSuperscript.Checked = chkRSup.Checked
    End Sub
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '                                  Tab Options
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub tabOptions_SelectedIndexChanged(sender As Object, e As EventArgs) Handles tabOptions.SelectedIndexChanged
        ' Index 1 is the find tab and index 2 the replace tab, matching the indexes the toolbar
        ' handlers set.
        If (tabOptions.SelectedIndex = 1) Then
            txtFindWord.Focus()
        ElseIf (tabOptions.SelectedIndex = 2) Then
            ' With chkEmpty checked the replace tab is refused: an alert built from lstAlertBox
            ' entries is shown and the selection goes back to tab 0. Setting index 0 raises this
            ' event again, but it matches neither branch and ends there.
            If (chkEmpty.Checked) Then
                ' PatchMsgBox is called with an lstAlertBox entry right before the MsgBox, the
                ' same pairing that addToList uses.
                MessageBoxPatcher.PatchMsgBox({lstAlertBox.Items(67)})
                MsgBox(lstAlertBox.Items(50) & vbCrLf & lstAlertBox.Items(14), MsgBoxStyle.Exclamation, lstAlertBox.Items(61))
                tabOptions.SelectedIndex = 0
            Else
                txtReplaceWord.Focus()
            End If
        End If


    End Sub
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' Manually Typing Here
    Private Sub lstFindReplace_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles lstFindReplace.CellClick
        ' Every cell click places and reloads the format panel again, and the refresh and update
        ' after it repaint the grid at once.
        showPanelFormat()
        lstFindReplace.Refresh()
        lstFindReplace.Update()
    End Sub
    ''' <summary>
    ''' Places the format panel over the current cell of column 0 or 1 and loads that cell's stored
    ''' formatting into it. On Error Resume Next lets any failing line, for example reading
    ''' CurrentCell when there is none, fall through to the next line instead of raising.
    ''' </summary>
    Sub showPanelFormat()
        On Error Resume Next
        ' Sets the shared RemoveSelected flag before any early exit, so it is set even when the
        ' panel ends up hidden.
        RemoveSelected = True
        Dim panelLeft As Integer
        If lstFindReplace.Rows.Count = 0 Then
            panelFormat.Visible = False
            Exit Sub
        Else
            ' Hides the panel first so it never shows at its old place; it becomes visible again
            ' only at the end, after it has been moved and loaded.
            panelFormat.Visible = False
            Dim y As Integer
            Dim h As Integer
            Dim w As Integer = lstFindReplace.Columns(lstFindReplace.CurrentCell.ColumnIndex).Width
            Dim c As Integer = lstFindReplace.CurrentCell.ColumnIndex
            Dim r As Integer = lstFindReplace.CurrentCell.RowIndex
            ' Only the find column (0) and the replace column (1) get the panel; any later column
            ' hides it and stops.
            If c > 1 Then
                panelFormat.Visible = False
                Return
            ElseIf c = 0 Then
                ' For the find column, the panel's left edge equals that column's width. The
                ' background colour control is disabled here because addWordToGrid stores a
                ' background only for the replace cell, and mnuFO is enabled.
                panelLeft = w
                bckColorRC.Enabled = False
                mnuFO.Enabled = True
            ElseIf c = 1 Then
                ' For the replace column, the panel sits 15 pixels from the left, background
                ' colour is allowed and mnuFO is disabled.
                panelLeft = 15
                bckColorRC.Enabled = True
                mnuFO.Enabled = False
            End If
            ' With cutOverflow False the rectangle covers the whole cell, even where it is
            ' scrolled partly out of view, so y is the cell's top and h its full height.
            y = lstFindReplace.GetCellDisplayRectangle(c, r, False).Top
            h = lstFindReplace.GetCellDisplayRectangle(c, r, False).Height
            panelFormat.Left = panelLeft
            ' A cell whose top is lower than 110 pixels puts the panel above it: y = 200 with h =
            ' 22 gives 200 - 70 - 22 = 108. A cell at or above 110 keeps the panel at the cell's
            ' own top, so y = 80 gives 80.
            If y > 110 Then
                panelFormat.Top = y - 70 - h
            Else
                panelFormat.Top = y
            End If
            ' Clearing startFormat is what lets getSelectedItemsFormatting load the row; while
            ' startFormat is True that method does nothing.
            startFormat = False
            getSelectedItemsFormatting()
            panelFormat.BringToFront()
            panelFormat.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Reads the current cell's style and its row's stored option columns into the panel's
    ''' checkboxes, colour buttons, text box and menu items. Only the set for the cell's column is
    ''' loaded: column 0 fills the find options and column 1 the replace ones, and the menu items
    ''' shared by both take whichever set was read last. Any exception, such as a style with no font
    ''' or a value that cannot become a Boolean, is shown as its full text in a message box.
    ''' </summary>
    Sub getSelectedItemsFormatting()
        If Not startFormat Then
            Try
                Dim cell As DataGridViewCell = lstFindReplace.CurrentCell
                chkBold.Checked = cell.Style.Font.Bold
                chkItalic.Checked = cell.Style.Font.Italic
                chkStrike.Checked = cell.Style.Font.Strikeout
                chkUnderline.Checked = cell.Style.Font.Underline
                textColorRC.KryptonColorButtonControl.SelectedColor = cell.Style.ForeColor
                bckColorRC.KryptonColorButtonControl.SelectedColor = cell.Style.BackColor
                cmbEditText.Text = cell.Value
                Dim c As Integer = cell.ColumnIndex
                Dim DGVRow As DataGridViewRow = lstFindReplace.Rows(cell.RowIndex)
                ' The four location options are stored once per row and apply to both columns, so
                ' they load before the column split.
                mnuMD.Checked = DGVRow.Cells("MainDocument").Value
                mnuHAF.Checked = DGVRow.Cells("HeaderFooter").Value
                mnuTF.Checked = DGVRow.Cells("TextFrame").Value
                mnuEF.Checked = DGVRow.Cells("FootNotes").Value
                If c = 0 Then
                    cmbFontName.Text = DGVRow.Cells("FindFontName").Value
                    cmbFontSize.Text = DGVRow.Cells("FindFontSize").Value
                    mnuSLE.Checked = DGVRow.Cells("SoundLikeEnglish").Value
                    mnuAWF.Checked = DGVRow.Cells("AllForm").Value
                    mnuHF.Checked = DGVRow.Cells("FindInHighlighted").Value
                    mnuMC.Checked = DGVRow.Cells("MatchCase").Value
                    mnuMW.Checked = DGVRow.Cells("MatchWhole").Value
                    mnuWC.Checked = DGVRow.Cells("Wildcard").Value
                    mnuDS.Checked = DGVRow.Cells("FindDoubleStrike").Value
                    mnuHid.Checked = DGVRow.Cells("FindHidden").Value
                    mnuSC.Checked = DGVRow.Cells("FindSmallCaps").Value
                    mnuAC.Checked = DGVRow.Cells("FindAllCaps").Value
                    mnuSub.Checked = DGVRow.Cells("FindSubscript").Value
                    mnuSup.Checked = DGVRow.Cells("FindSuperscript").Value
                    mnuShadow.Checked = DGVRow.Cells("FindShadow").Value
                    mnuOutline.Checked = DGVRow.Cells("FindOutline").Value
                    mnuEmboss.Checked = DGVRow.Cells("FindEmboss").Value
                    mnuEngrave.Checked = DGVRow.Cells("FindEngrave").Value
                ElseIf c = 1 Then
                    cmbFontName.Text = DGVRow.Cells("ReplaceFontName").Value
                    cmbFontSize.Text = DGVRow.Cells("ReplaceFontSize").Value
                    mnuNormalText.Checked = DGVRow.Cells("Normalize").Value
                    mnuDS.Checked = DGVRow.Cells("ReplaceDoubleStrike").Value
                    mnuHid.Checked = DGVRow.Cells("ReplaceHidden").Value
                    mnuSC.Checked = DGVRow.Cells("ReplaceSmall").Value
                    mnuAC.Checked = DGVRow.Cells("ReplaceAll").Value
                    mnuSub.Checked = DGVRow.Cells("ReplaceSubs").Value
                    mnuSup.Checked = DGVRow.Cells("ReplaceSupers").Value
                    mnuShadow.Checked = DGVRow.Cells("ReplaceShadow").Value
                    mnuOutline.Checked = DGVRow.Cells("ReplaceOutline").Value
                    mnuEmboss.Checked = DGVRow.Cells("ReplaceEmboss").Value
                    mnuEngrave.Checked = DGVRow.Cells("ReplaceEngrave").Value
                End If
                ' Clearing the locals only drops these references; the grid still holds the row
                ' and the cell.
                DGVRow = Nothing
                cell = Nothing
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Writes the words and every current find and replace option into the grid row at rowIndex.
    ''' They go in as cell fonts and colours for display and as plain values in named columns that
    ''' getSelectedItemsFormatting reads back. With skipCol True an empty word leaves that cell's
    ''' text as it was; with False, as addToList passes, both words are written even when empty. Any
    ''' exception, such as a column name the grid lacks, is shown in a message box and the remaining
    ''' columns are left as they were.
    ''' </summary>
    Private Sub addWordToGrid(rowIndex As Integer, findWord As String, replaceWord As String, skipCol As Boolean)
        Try
            Dim row As DataGridViewRow = lstFindReplace.Rows(rowIndex)
            If Not (skipCol = True And findWord = "") Then row.Cells("FindText").Value = findWord
            If Not (skipCol = True And replaceWord = "") Then row.Cells("ReplaceText").Value = replaceWord
            ' Starts from the built-in default of a 9-point regular face, which is kept when the
            ' combo boxes show "Default Font" or "Auto".
            Dim fName As String = "Trebuchet MS"
            Dim fSize As Single = 9
            Dim fStyle As Drawing.FontStyle = FontStyle.Regular
            If Not cmbFontNameFind.Text = "Default Font" Then
                fName = cmbFontNameFind.Text
            End If
            ' The size is taken only when it is not "Auto" and parses as a number: "12" gives 12,
            ' while "Auto" or "abc" keeps 9.
            If Not cmbFontSizeFind.Text = "Auto" And IsNumeric(cmbFontSizeFind.Text) = True Then fSize = CSng(cmbFontSizeFind.Text)
            ' FontStyle is a flag set (Bold 1, Italic 2, Underline 4, Strikeout 8) and each flag
            ' is added at most once, so adding equals combining: bold plus italic gives 3.
            If chkFBold.Checked = True Then fStyle = FontStyle.Bold
            If chkFItalic.Checked = True Then fStyle = fStyle + FontStyle.Italic
            If chkFUnder.Checked = True Then fStyle = fStyle + FontStyle.Underline
            If chkFStr.Checked = True Then fStyle = fStyle + FontStyle.Strikeout
            row.Cells("FindText").Style.Font = New Drawing.Font(fName, fSize, fStyle)
            row.Cells("FindText").Style.ForeColor = txtFColor.SelectedColor
            ' The grid stores the sentinel word rather than the default face, so a name equal to
            ' the default is saved as "Default Font" even when the user picked that face on
            ' purpose.
            If fName = "Trebuchet MS" Then
                row.Cells("FindFontName").Value = "Default Font"
            Else
                row.Cells("FindFontName").Value = fName
            End If
            ' A size of exactly 9, whether chosen or defaulted, is stored as "Auto"; any other
            ' size is stored as its number, such as 12.
            If fSize = 9 Then row.Cells("FindFontSize").Value = "Auto" Else row.Cells("FindFontSize").Value = fSize
            ' fName and fSize still hold the find values here, so a replace side left on "Default
            ' Font" or "Auto" takes the find font. For example, find Arial 12 with replace
            ' defaults gives the replace cell Arial 12, stored as "Arial" and 12.
            If Not cmbFontNameReplace.Text = "Default Font" Then
                fName = cmbFontNameReplace.Text
            End If
            If Not cmbFontSizeReplace.Text = "Auto" And IsNumeric(cmbFontSizeReplace.Text) = True Then fSize = CSng(cmbFontSizeReplace.Text)
            ' Unlike name and size, the style starts again from Regular, so the replace styling
            ' never takes on the find checkboxes.
            fStyle = FontStyle.Regular
            If chkRBold.Checked = True Then fStyle = FontStyle.Bold
            If chkRItalic.Checked = True Then fStyle = fStyle + FontStyle.Italic
            If chkRUnder.Checked = True Then fStyle = fStyle + FontStyle.Underline
            If chkRStr.Checked = True Then fStyle = fStyle + FontStyle.Strikeout
            row.Cells("ReplaceText").Style.Font = New Drawing.Font(fName, fSize, fStyle)
            row.Cells("ReplaceText").Style.ForeColor = txtRColor.SelectedColor

            If fName = "Trebuchet MS" Then
                row.Cells("ReplaceFontName").Value = "Default Font"
            Else
                row.Cells("ReplaceFontName").Value = fName
            End If

            If fSize = 9 Then row.Cells("ReplaceFontSize").Value = "Auto" Else row.Cells("ReplaceFontSize").Value = fSize

            ' From here the tab's checkboxes are copied one to one into the row's named Boolean
            ' columns, which getSelectedItemsFormatting later reads into the panel's menu items.
            row.Cells("FindinHighlighted").Value = chkFindInHighlight.Checked
            row.Cells("MatchCase").Value = chkOneMC.Checked
            row.Cells("MatchWhole").Value = chkOneMW.Checked
            row.Cells("Wildcard").Value = chkWildCard.Checked
            row.Cells("FindStrike").Value = chkFStr.Checked
            row.Cells("FindDoubleStrike").Value = chkFDblStr.Checked
            row.Cells("FindHidden").Value = chkFHidden.Checked
            row.Cells("FindSmallCaps").Value = chkFSmall.Checked
            row.Cells("FindAllCaps").Value = chkFAll.Checked
            row.Cells("FindSubscript").Value = chkFSub.Checked
            row.Cells("FindSuperscript").Value = chkFSup.Checked
            ' Extra is True when no replace text colour has been picked or chkNoFC is checked. It
            ' is False only when a colour is set and chkNoFC is clear.
            If txtRColor.SelectedColor.IsEmpty = True Or chkNoFC.Checked = True Then
                row.Cells("Extra").Value = True
            Else
                row.Cells("Extra").Value = False
            End If
            row.Cells("MainDocument").Value = chkMD.Checked
            row.Cells("HeaderFooter").Value = chkHF.Checked
            row.Cells("TextFrame").Value = chkTF.Checked
            row.Cells("FootNotes").Value = chkFootnotes.Checked
            row.Cells("SoundLikeEnglish").Value = chkSLE.Checked
            row.Cells("AllForm").Value = chkFAWE.Checked
            row.Cells("FindShadow").Value = chkFShadow.Checked
            row.Cells("FindOutline").Value = chkFOutline.Checked
            row.Cells("FindEmboss").Value = chkFEmboss.Checked
            row.Cells("FindEngrave").Value = chkFEngrave.Checked
            row.Cells("Normalize").Value = chkNormalText.Checked
            row.Cells("ReplaceDoubleStrike").Value = chkRDblStr.Checked
            row.Cells("ReplaceSubs").Value = chkRSub.Checked
            row.Cells("ReplaceSupers").Value = chkRSup.Checked
            row.Cells("ReplaceSmall").Value = chkRSmall.Checked
            row.Cells("ReplaceAll").Value = chkRAll.Checked
            row.Cells("ReplaceHidden").Value = chkRHidden.Checked
            row.Cells("ReplaceShadow").Value = chkRShadow.Checked
            row.Cells("ReplaceOutline").Value = chkROutline.Checked
            row.Cells("ReplaceEmboss").Value = chkREmboss.Checked
            row.Cells("ReplaceEngrave").Value = chkREngrave.Checked
            ' TransBG marks an empty background choice as transparent; the empty colour is still
            ' assigned as the cell's BackColor just below.
            If bckRColor.SelectedColor.IsEmpty = True Then
                row.Cells("TransBG").Value = True
            Else
                row.Cells("TransBG").Value = False
            End If
            row.Cells("ReplaceText").Style.BackColor = bckRColor.SelectedColor
            ' Empty records chkEmpty, the same option that blocks the replace tab in
            ' tabOptions_SelectedIndexChanged.
            row.Cells("Empty").Value = chkEmpty.Checked
            row = Nothing
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Appends one row from the find and replace boxes, then clears both boxes for the next pair. A
    ''' find word that is empty after trimming shows an alert and adds nothing, while the replace
    ''' word may be empty.
    ''' </summary>
    Sub addToList()
        If txtFindWord.Text.Trim = "" Then
            MessageBoxPatcher.PatchMsgBox({lstAlertBox.Items(67)})
            MsgBox(lstAlertBox.Items(19), MsgBoxStyle.Exclamation, lstAlertBox.Items(62))
            txtFindWord.Focus()
            Exit Sub
        End If
        ' Appends a single row, and the call below fills the last row index with the current
        ' options.
        lstFindReplace.Rows.Add(1)
        addWordToGrid(lstFindReplace.Rows.Count - 1, txtFindWord.Text, txtReplaceWord.Text, False)
        txtFindWord.Text = ""
        txtReplaceWord.Text = ""
        ' The label shows a prefix taken from lstAlertBox, followed by the new row count.
        lblTotalWord.Text = lstAlertBox.Items(58) & lstFindReplace.Rows.Count
        txtFindWord.Focus()
    End Sub
End Class
