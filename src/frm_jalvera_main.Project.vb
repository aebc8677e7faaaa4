Partial Public Class frm_jalvera_main
    Inherits System.Windows.Forms.Form

#Region "jalvera project file"
    'i 20130214
    Private Sub JALVERA_OpenFileDialog()
        'open an existing project file

        If bExpired Then Exit Sub

        Using ofdOpenProject As New OpenFileDialog

            With ofdOpenProject
                .Filter = "PneumaCalc Project (*.jalvera)|*.jalvera"
                'set the initial directory
                .InitialDirectory = _
                    System.Environment.GetFolderPath _
                    (System.Environment.SpecialFolder.Personal)
                'title
                .Title = sLX_General(21)   'Open project file

                'if user clicks "OK"
                If .ShowDialog() = Windows.Forms.DialogResult.OK Then

                    'load the project into the page; it sets the file names when the file is a project
                    JALVERA_Load(.FileName)

                End If

            End With

        End Using

    End Sub

#End Region

    Private Sub JALVERA_SaveFileDialog(Optional ByVal sDefault As String = "")
        'save the project file

        If bExpired Then Exit Sub

        Using sfdSaveProject As New SaveFileDialog

            With sfdSaveProject

                .Filter = "PneumaCalc Project (*.jalvera)|*.jalvera"

                'set the initial directory
                .InitialDirectory = _
                                 System.Environment.GetFolderPath _
                                (System.Environment.SpecialFolder.Personal)

                .Title = sLX_General(22)   'Save project file as

                ' With an empty default the suggested name is just ".jalvera".
                .FileName = sDefault + ".jalvera"

                'if user clicks "OK"
                If .ShowDialog() = Windows.Forms.DialogResult.OK Then

                    sJALVERA_FileNameFull = .FileName
                    'get the "short" version of the file name
                    sJALVERA_FileNameShort = System.IO.Path.GetFileName(sJALVERA_FileNameFull)

                    JALVERA_Save(sJALVERA_FileNameFull)

                End If

            End With

        End Using

    End Sub

#Region "recent"

    'i 20130214
    Private Sub Recent4_SortAndShow()
        '4 most recent projects

        Dim intHit As Integer
        Dim i As Integer

        intHit = 4

        For i = 0 To 3
            If sRecent4(i) = sJALVERA_FileNameFull Then intHit = i  'search for file 
        Next i

        ' intHit stays 4 when the file is not in the list. Entries above the hit move down one
        ' slot, overwriting the hit; on a miss the oldest entry drops out.
        Select Case intHit
            Case 0  'file is already top of list

            Case 1
                sRecent4(1) = sRecent4(0)
                sRecent4(0) = sJALVERA_FileNameFull
            Case 2
                sRecent4(2) = sRecent4(1)
                sRecent4(1) = sRecent4(0)
                sRecent4(0) = sJALVERA_FileNameFull
            Case 3, 4
                sRecent4(3) = sRecent4(2)
                sRecent4(2) = sRecent4(1)
                sRecent4(1) = sRecent4(0)
                sRecent4(0) = sJALVERA_FileNameFull
        End Select

        Recent4_Show()

    End Sub
    'i 20130214
    Private Sub Recent4_Show()
        'show recent projects in main menu, re-ordered is a must too!

        ms_Recent0.Text = "1: " + sRecent4(0)
        ms_Recent1.Text = "2: " + sRecent4(1)
        ms_Recent2.Text = "3: " + sRecent4(2)
        ms_Recent3.Text = "4: " + sRecent4(3)

    End Sub

#End Region
    'i 20150407
    Public Sub JALVERA_NewProject()
        'create a new project and load the default values into the page

        If bExpired Then Exit Sub

        Dim sTmp As String

        'erase the path and file name
        sJALVERA_FileNameFull = ""

        sFName = Application.StartupPath + "\data\default.jalvera"
        JALVERA_Load(sFName)

        'ask for description and refresh program title
        frm_basic_projectdescription.ShowDialog()

        sTmp = Today.Date
        ' Dots and slashes in the culture date string are replaced so the date can be part of the
        ' file name.
        sTmp = Replace(Replace(sTmp, ".", "_"), "/", "_")

        'set the default file name to the project name plus the current date
        If Trim(sPDescr(0)) <> "" Then
            sTmp = sPDescr(0) + "_" + sTmp
        End If

        'save under a different file name
        'this sub sets the path variables and adds the recent 
        JALVERA_SaveFileDialog(sTmp)

    End Sub

#Region "jalvera project file"
    Sub JALVERA_Load(ByVal sJALVERA_FName As String)
        'load an existing project file

        Dim i As Integer

        ' Cleared first so that a file DB_Load cannot read does not keep an old "V2" marker and
        ' pass the version check.
        sDB_Field(0, 1) = ""
        DB_Load(sJALVERA_FName, vbTab)

        ' File layout: row 0 holds type and version, rows 1..6 the description, row 7 the count,
        ' and record i sits in row i + 7 with fields 0..22.
        If sDB_Field(0, 1) = "V2" Then

            For i = 1 To 6
                sPDescr(i - 1) = sDB_Field(i, 1)
            Next i

            ' A missing or non-numeric count gives 0 through Val, and then no records are read.
            iDB_Count = Val(sDB_Field(7, 1))
            For i = 1 To iDB_Count
                For j As Integer = 0 To 22
                    sJALVERA(i, j) = sDB_Field(i + 7, j)
                Next j
            Next i


            'set the path and file name  if needed and adjust the title
            If sJALVERA_FName <> Application.StartupPath + "\data\default.jalvera" Then

                sJALVERA_FileNameFull = sJALVERA_FName
                'get the "short" version of the file name
                sJALVERA_FileNameShort = System.IO.Path.GetFileName(sJALVERA_FileNameFull)

                Me.Text = sLX_General(1) + " - " + sJALVERA_FileNameShort 'jalvera calculator
                Recent4_SortAndShow()

            Else

                Me.Text = sLX_General(1) + " - "

            End If

            'activate the first displayed record
            iDB_Index = 0
            Fill_DG_JALVERA()

            'show the current page
            SB_Manager()

            bProjectChanged = False
            TB_Manager()

        Else    'empty file

            MsgBox(sLX_MSG(114, 2) & vbCrLf & sLX_MSG(114, 3), vbExclamation, sLX_MSG(114, 1))

        End If

    End Sub
    Private Sub JALVERA_Save(ByVal sJALVERA_FName As String)
        'save the present project file

        Dim i As Integer

        ' Names shorter than 7 characters are ignored and nothing is written.
        If sJALVERA_FName.Length < 7 Then Exit Sub

        'reset the database
        sDB_Field = Nothing
        ' A fresh 20000 x 100 table keeps rows from an earlier, larger load out of the file.
        ReDim sDB_Field(19999, 99)

        '1st line is always: "filetype" = "jalvera project file"
        sDB_Field(0, 0) = "jalvera project file"
        'file version
        sDB_Field(0, 1) = "V2"

        '2nd to 7th row (pd 1 .. 6) contain project description
        For i = 1 To 6
            sDB_Field(i, 0) = "pd_" + i.ToString + ":"
            sDB_Field(i, 1) = sPDescr(i - 1)
        Next i
        '8th row - counter and the rpcs starts at the 9th row
        sDB_Field(7, 0) = "jalvera_count:"
        sDB_Field(7, 1) = iDB_Count.ToString

        'copy the rpcs to the database to save them
        For i = 1 To iDB_Count
            For j As Integer = 0 To 22
                sDB_Field(i + 7, j) = sJALVERA(i, j)
            Next j
        Next i

        ' iDB_Count + 7 is the last record row and 22 the last field index of the layout.
        ' A file that can't be written is told, and the project stays unsaved.
        If Not DB_Save(sJALVERA_FName, vbTab, iDB_Count + 7, 22) Then
            MsgBox(sLX_MSG(110, 2) & sJALVERA_FName & sLX_MSG(110, 3), vbCritical, sLX_MSG(110, 1))
            Exit Sub
        End If

        If sJALVERA_FName <> Application.StartupPath + "\data\default.jalvera" Then

            'set the path and file name
            sJALVERA_FileNameFull = sJALVERA_FName
            'get the "short" version of the file name
            sJALVERA_FileNameShort = System.IO.Path.GetFileName(sJALVERA_FileNameFull)

            'adjust the title
            Me.Text = sLX_General(1) + " - " + sJALVERA_FileNameShort  'jalvera calculator
            'show last change as most recent file
            Recent4_SortAndShow()
        Else
            'adjust the title
            Me.Text = sLX_General(1) + " - "    'jalvera calculator
        End If

        'adjust the most recent file display
        Recent4_SortAndShow()

        bProjectChanged = False
        TB_Manager()

    End Sub

#End Region

    Private Sub Fill_Combo_Unit_Q()
        'fill volume flow unit combobox
        Dim i As Integer

        With ComboBox_Unit_Q
            .Items.Clear()

            For i = 1 To iUnit_Q_Count
                .Items.Add(sUnit_Q(i, 1))
            Next i

            ' The unit table is 1-based and the combo 0-based.
            .SelectedIndex = iUnit_Q_Index - 1

            .Refresh()


        End With

    End Sub
    Private Sub ComboBox_Unit_Q_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox_Unit_Q.SelectedIndexChanged

        With ComboBox_Unit_Q
            ' Converts back to the 1-based unit index. The grid is refilled so headers and values
            ' use the new unit.
            iUnit_Q_Index = .SelectedIndex + 1
            ULabel_Q.Text = sUnit_Q(iUnit_Q_Index, 1)
        End With

        ToolTip_Unit_Q.SetToolTip(ULabel_Q, sUnit_Q(iUnit_Q_Index, 3))

        Fill_DG_JALVERA()

    End Sub
    Private Sub Show_Qges()
        Dim dTmp As Decimal


        ' Example: a raw total of 5000 with a factor of 0.001 shows as 5.
        dTmp = dJALVERA_Qges_mm3_min * Val(sUnit_Q(iUnit_Q_Index, 2))
        Label_JALVERA_Qges.Text = Math.Round(dTmp, iDec).ToString

    End Sub

#Region "DataGridView"

    Public Sub Fill_DG_JALVERA()
        'fill the grid with the cylinders of the project

        bFillMode = True
        dJALVERA_Qges_mm3_min = 0

        Dim dUnitDiv, dVal20, dVal18, dVal21, dVal19 As Decimal
        Dim colImage As DataGridViewImageColumn
        Dim sC15, sC20, sC17, sC18, sC21, sC19, sC13, sC16 As String
        Dim i As Integer

        With DataGridView_JALVERA
            ' Setting ColumnCount to 0 drops every column so they can be rebuilt with the current
            ' unit headers.
            .RowCount = 1
            ' Mono fails on the current cell while the columns are removed, so there is none.
            .CurrentCell = Nothing
            .ColumnCount = 0
            .Refresh()

            .Columns.Add("C0", "")
            .Columns("C0").Visible = False

            .Columns.Add("C1", sLX_JALVERA_DGV_Columns(1))
            .Columns("C1").Width = iMain_ColWidth(1)
            .Columns("C1").MinimumWidth = 40
            .Columns("C1").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns.Add("C2", sLX_JALVERA_DGV_Columns(2))
            .Columns("C2").Width = iMain_ColWidth(2)
            .Columns("C2").MinimumWidth = 40
            .Columns("C2").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            .Columns.Add("C3", "-")
            .Columns("C3").Visible = False
            .Columns.Add("C4", "-")
            .Columns("C4").Visible = False
            .Columns.Add("C5", "-")
            .Columns("C5").Visible = False
            .Columns.Add("C6", "-")
            .Columns("C6").Visible = False
            .Columns.Add("C7", "-")
            .Columns("C7").Visible = False
            .Columns.Add("C8", "-")
            .Columns("C8").Visible = False
            .Columns.Add("C9", "-")
            .Columns("C9").Visible = False
            .Columns.Add("C10", "-")
            .Columns("C10").Visible = False

            .Columns.Add("C11", sLX_JALVERA_DGV_Columns(7))
            .Columns("C11").Width = iMain_ColWidth(11)
            .Columns("C11").MinimumWidth = 100
            .Columns("C11").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

            .Columns.Add("C12", sLX_JALVERA_DGV_Columns(8))
            .Columns("C12").Width = iMain_ColWidth(12)
            .Columns("C12").MinimumWidth = 130
            .Columns("C12").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

            .Columns.Add("C13", "-")
            .Columns("C13").Visible = False

            .Columns.Add("C15", sLX_JALVERA_DGV_Columns(11))
            .Columns("C15").Width = iMain_ColWidth(15)
            .Columns("C15").MinimumWidth = 50
            .Columns("C15").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            .Columns.Add("C16", sLX_JALVERA_DGV_Columns(12))
            .Columns("C16").Width = iMain_ColWidth(16)
            .Columns("C16").MinimumWidth = 50
            .Columns("C16").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            .Columns.Add("C17", sLX_JALVERA_DGV_Columns(13))
            .Columns("C17").Width = iMain_ColWidth(17)
            .Columns("C17").MinimumWidth = 40
            .Columns("C17").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

            .Columns.Add("C18", sLX_JALVERA_DGV_Columns(14) + sUnit_Q(iUnit_Q_Index, 4) + "]")
            .Columns("C18").Width = iMain_ColWidth(18)
            .Columns("C18").MinimumWidth = 110
            .Columns("C18").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            .Columns.Add("C19", sLX_JALVERA_DGV_Columns(15) + sUnit_Q(iUnit_Q_Index, 4) + "]")
            .Columns("C19").Width = iMain_ColWidth(19)
            .Columns("C19").MinimumWidth = 110
            .Columns("C19").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            .Columns.Add("C20", sLX_JALVERA_DGV_Columns(16) + sUnit_Q(iUnit_Q_Index, 1) + "]")
            .Columns("C20").Width = iMain_ColWidth(20)
            .Columns("C20").MinimumWidth = 110
            .Columns("C20").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            .Columns.Add("C21", sLX_JALVERA_DGV_Columns(17) + sUnit_Q(iUnit_Q_Index, 1) + "]")
            .Columns("C21").Width = iMain_ColWidth(21)
            .Columns("C21").MinimumWidth = 110
            .Columns("C21").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            .Columns.Add("C22", sLX_JALVERA_DGV_Columns(18))
            .Columns("C22").Width = iMain_ColWidth(22)
            .Columns("C22").MinimumWidth = 200
            .Columns("C22").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

            'image column
            colImage = New DataGridViewImageColumn
            With colImage
                .Name = "C14"
                .HeaderText = sLX_JALVERA_DGV_Columns(10)
                .AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
            End With

            sC18 = "0"
            sC19 = "0"

            dUnitDiv = Val(sUnit_Q(iUnit_Q_Index, 5))

            ' Clamps the count to iDB_CountMax, so records beyond that limit are neither shown nor
            ' summed.
            If iDB_Count > iDB_CountMax Then iDB_Count = iDB_CountMax

            For i = 1 To iDB_Count
                sC15 = Val(sJALVERA(i, 15)).ToString
                sC16 = Val(sJALVERA(i, 16)).ToString
                sC17 = sUnit_C(CInt(Val(sJALVERA(i, 17))), 1)

                ' Val only accepts a period as decimal separator and stops at the first other
                ' character, so commas are turned into periods first.
                dVal18 = Val(Replace(sJALVERA(i, 18), ",", "."))
                dVal19 = Val(Replace(sJALVERA(i, 19), ",", "."))
                ' Fields 18 and 19 are divided by unit column 5, and their headers use column 4.
                ' If that factor is zero this throws.
                sC18 = (dVal18 / dUnitDiv).ToString
                sC19 = (dVal19 / dUnitDiv).ToString

                dVal20 = Val(Replace(sJALVERA(i, 20), ",", "."))
                ' Fields 20 and 21 are multiplied by unit column 2, and their headers use column
                ' 1.
                sC20 = (dVal20 * Val(sUnit_Q(iUnit_Q_Index, 2))).ToString
                dVal21 = Val(Replace(sJALVERA(i, 21), ",", "."))
                sC21 = (dVal21 * Val(sUnit_Q(iUnit_Q_Index, 2))).ToString

                'total volume flow
                dJALVERA_Qges_mm3_min = dJALVERA_Qges_mm3_min + dVal21

                ' The unrounded strings from above are kept when iDec is 7 or more.
                If iDec < 7 Then
                    sC18 = Math.Round(dVal18 / dUnitDiv, iDec).ToString
                    sC19 = Math.Round(dVal19 / dUnitDiv, iDec).ToString
                    sC20 = Math.Round(dVal20 * Val(sUnit_Q(iUnit_Q_Index, 2)), iDec).ToString
                    sC21 = Math.Round(dVal21 * Val(sUnit_Q(iUnit_Q_Index, 2)), iDec).ToString
                End If

                ' Takes characters 2 to 5 of field 14 as the picture key for the image column; a
                ' field shorter than 5 characters throws here.
                sC13 = sJALVERA(i, 14).Substring(1, 4)

                ' The argument order must match the column order built above: 14 values for
                ' C0..C13 (field 4 is skipped, so C4..C12 show fields 5..13), then C15..C22.
                .Rows.Add(sJALVERA(i, 0), sJALVERA(i, 1), sJALVERA(i, 2), sJALVERA(i, 3), sJALVERA(i, 5), sJALVERA(i, 6), sJALVERA(i, 7), _
                          sJALVERA(i, 8), sJALVERA(i, 9), sJALVERA(i, 10), sJALVERA(i, 11), sJALVERA(i, 12), sJALVERA(i, 13), sC13, _
                          sC15, sC16, sC17, sC18, sC19, sC20, sC21, sJALVERA(i, 22))
            Next i

            DataGridView_JALVERA.Columns.Insert(14, colImage)
        End With

        bFillMode = False

        ' If nothing is selected yet, the first record becomes current. iDB_Index is 1-based, and
        ' grid row = iDB_Index - 1.
        If DataGridView_JALVERA.Rows.Count > 0 And iDB_Index < 1 Then
            iDB_Index = 1
            DataGridView_JALVERA.Rows(0).Selected = True
            SB_Manager()
        End If

        TB_Manager()
        Show_Qges()

    End Sub
    Private Sub DataGridView_JALVERA_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DataGridView_JALVERA.CellFormatting

        ' Column 14 is the image column "C14", inserted at index 14 only after the rows are added,
        ' so it sits between C13 and C15.
        If e.ColumnIndex = 14 Then
            If e.RowIndex >= 0 Then

                Dim o As Object = DataGridView_JALVERA.Rows(e.RowIndex).Cells("C13").Value

                ' Option Strict Off makes this a string comparison, not a numeric one, so only
                ' keys sorting between "0" and "9999" pick a bitmap; anything else shows the empty
                ' one.
                If o >= "0" AndAlso o <= "9999" Then
                    e.Value = JALVERA_AuswahlBitmap(DataGridView_JALVERA.Rows(e.RowIndex).Cells("C13").Value)
                Else
                    e.Value = EmptyBitmap

                End If

            End If
        End If
    End Sub
    Private Sub DataGridView_JALVERA_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView_JALVERA.SelectionChanged
        If bFillMode Then Exit Sub
        
        Dim iSelectedRow As Integer = -1

        For i As Integer = 0 To DataGridView_JALVERA.RowCount - 1
            If DataGridView_JALVERA.Rows(i).Selected = True Then
                iSelectedRow = i
                Exit For
            End If
        Next

        If iSelectedRow < 0 Then Exit Sub

        ' Column 0 holds the record number (field 0), not the row position.
        iDB_Index = DataGridView_JALVERA.Item(0, iSelectedRow).Value

        SB_Manager()
        TB_Manager()

    End Sub
    Private Sub DataGridView_JALVERA_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView_JALVERA.CellDoubleClick

        iCylEditMode = 3
        CylEdit()

    End Sub
#End Region
    Private Sub ts_RecAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ts_RecAdd.Click
        iCylEditMode = 1
        CylEdit()
    End Sub
    Private Sub ts_RecCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ts_RecCopy.Click
        iCylEditMode = 2
        CylEdit()
    End Sub
    Private Sub ts_RecEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ts_RecEdit.Click
        iCylEditMode = 3
        CylEdit()
    End Sub
    Private Sub ts_RecDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ts_RecDel.Click
        CylDel()
    End Sub
    Private Sub CylEdit()
        Dim iTempUnitIdx As Integer

        ' Copy (2) and edit (3) need an existing record; add (1) also works on an empty project.
        If iDB_Count < 1 And iCylEditMode > 1 Then Exit Sub

        ' The edit dialog may change the flow unit. The old index and the unit combo are restored
        ' if nothing was changed.
        iTempUnitIdx = iUnit_Q_Index

        frm_jalvera_cyledit.ShowDialog()

        If bCylEditChanged Then
            If iUnit_Q_Index = iTempUnitIdx Then
                Fill_DG_JALVERA()
            Else
                'combo
                ComboBox_Unit_Q.SelectedIndex = iUnit_Q_Index - 1
                Fill_DG_JALVERA()
            End If
            'align grid
            DataGridView_JALVERA.FirstDisplayedScrollingRowIndex = iDB_Index - 1
            ' Mono keeps an earlier selected row beside the new one, so the selection is cleared.
            DataGridView_JALVERA.ClearSelection()
            DataGridView_JALVERA.Rows(iDB_Index - 1).Selected = True
            bProjectChanged = True
            TB_Manager()
            SB_Manager()

        Else
            iUnit_Q_Index = iTempUnitIdx
            ComboBox_Unit_Q.SelectedIndex = iUnit_Q_Index - 1
        End If

    End Sub
    Private Sub CylDel()

        If iDB_Count < 1 Then Exit Sub

        Dim i As Integer
        Dim j As Integer
        Dim iTmp As Integer

        iTmp = iDB_Index
        ' Records after the deleted one move up one slot and field 0 is renumbered to the new
        ' position. Example: deleting 3 of 5 moves 4 and 5 to 3 and 4, clears slot 5 and leaves
        ' count 4 and index 2.
        For i = iTmp To iDB_Count - 1
            For j = 1 To 22
                sJALVERA(i, 0) = i.ToString
                sJALVERA(i, j) = sJALVERA(i + 1, j)
            Next j
        Next i
        For j = 0 To 22
            sJALVERA(iDB_Count, j) = ""
        Next j

        iDB_Count = iDB_Count - 1
        ' Selection moves to the previous record, except when the first one was deleted.
        If iDB_Index > 1 Then iDB_Index = iDB_Index - 1

        Fill_DG_JALVERA()

        ' Past row 10 the grid scrolls so that five rows above the selection stay visible.
        If iDB_Index > 10 Then
            DataGridView_JALVERA.FirstDisplayedScrollingRowIndex = iDB_Index - 5
        End If

        If iDB_Count > 0 Then
            DataGridView_JALVERA.ClearSelection()
            DataGridView_JALVERA.Rows(iDB_Index - 1).Selected = True
        End If

        If iDB_Index = 1 Then SB_Manager()

        bProjectChanged = True

        TB_Manager()

    End Sub

End Class
