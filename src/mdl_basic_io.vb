''' <summary>
''' Reads and writes delimited text tables through the shared two-dimensional array sDB_Field, and
''' offers small file and folder helpers. DB_Load splits a file into lines, then splits each
''' non-empty line into fields at the separator, and stores row and column upper indexes in the
''' module counters. DB_Save writes the array back in the same layout for the upper indexes it is
''' given, so a table loaded by one can be written by the other. A missing file during a load is
''' reported in a message box built from sLX_MSG row 110. CopyFolder copies a directory tree
''' recursively.
''' </summary>
Module mdl_basic_io

    Public sAppPath As String = My.Application.Info.DirectoryPath
    Public sAppDataMainFolder As String = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)
    ''' <summary>
    ''' A fixed subfolder under the user's roaming application data folder; like the other
    ''' initialized fields, it is evaluated once when the module is first used.
    ''' </summary>
    Public sAppDataFolder As String = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\LORMELIN"
    Public sPath As String = ""
    Public sFName As String = ""
    Public sTrenn As String = ""

    ''' <summary>
    ''' DB_Load replaces this array with the Split result, so after a load its length is the number
    ''' of split lines, not 20000.
    ''' </summary>
    Public sDB_IO_Field(19999) As String
    ''' <summary>
    ''' Rows 0..19999 and columns 0..99. DB_Load fills it and DB_Save reads it.
    ''' </summary>
    Public sDB_Field(19999, 99) As String
    ''' <summary>
    ''' Both counters are upper indexes, not counts, and DB_Load sets them.
    ''' </summary>
    Public iDB_Field_ZeilenCount As Integer
    Public iDB_Field_SpaltenCount As Integer

    Public Sub DB_Load(ByVal sFName As String, ByVal sTrenn As String)

        ' sTrenn  = Trennzeichen

        Dim iTr, iTrn As Integer
        Dim i, j As Integer

        If FileExists(sFName) = False Then
            ' The German defaults are written only while row 110 is still empty, so any text
            ' already stored there is kept.
            If sLX_MSG(110, 1) = "" Then
                sLX_MSG(110, 1) = "PneumaCalc - I/O-Fehler"
                sLX_MSG(110, 2) = "Die Datei  " : sLX_MSG(110, 3) = "  konnte nicht geöffnet werden!"
                sLX_MSG(110, 4) = "Eventuell wurde diese Datei verschoben, umbenannt oder gelöscht."
            End If
            MsgBox(sLX_MSG(110, 2) & sFName & sLX_MSG(110, 3) & vbCrLf & sLX_MSG(110, 4), vbCritical, sLX_MSG(110, 1))
            Exit Sub
        End If

        Erase sDB_IO_Field
        ' A CRLF pair splits once because vbCrLf is listed first, and a lone CR also ends a line.
        ' The text is read with the system default encoding, which matches DB_Save.
        sDB_IO_Field = My.Computer.FileSystem.ReadAllText(sFName, System.Text.Encoding.Default).Split({vbCrLf, vbCr}, StringSplitOptions.None)
        ' This counts every split piece, empty ones included, so a file that ends in a line break
        ' gives one more than the last filled row.
        iDB_Field_ZeilenCount = UBound(sDB_IO_Field)

        ' Holds the 1-based character positions of the separators in the current line at indexes
        ' 1..iTr, so a line can hold at most 99 separators.
        Dim aTr(99) As Integer

        ' The target row advances only for non-empty lines, so blank lines leave no gaps in
        ' sDB_Field.
        iTrn = -1
        For i = 0 To iDB_Field_ZeilenCount
            If sDB_IO_Field(i) <> "" Then
                iTrn = iTrn + 1
                If i = 1 Then iDB_Field_SpaltenCount = iTr

                iTr = 0
                For j = 1 To Len(sDB_IO_Field(i))
                    If Mid(sDB_IO_Field(i), j, 1) = sTrenn Then
                        iTr = iTr + 1
                        aTr(iTr) = j
                    End If
                Next
                ' A line without a separator is stored whole in column 0.
                If iTr < 1 Then
                    sDB_Field(iTrn, 0) = sDB_IO_Field(i)
                Else
                    sDB_Field(iTrn, 0) = Mid(sDB_IO_Field(i), 1, aTr(1) - 1)
                    For j = 1 To iTr - 1
                        ' For "a;bc;d" with ";", the positions are 2 and 5, so field 1 starts at 3
                        ' with length 5-2-1 = 2, giving "bc".
                        sDB_Field(iTrn, j) = Mid(sDB_IO_Field(i), aTr(j) + 1, Int(aTr(j + 1) - aTr(j) - 1))
                    Next
                    ' The requested length runs two characters past the end, which Mid truncates;
                    ' in "a;bc;d" this takes position 6 onward, giving "d".
                    sDB_Field(iTrn, iTr) = Mid(sDB_IO_Field(i), aTr(iTr) + 1, Len(sDB_IO_Field(i)) - aTr(iTr) + 1)
                End If
            End If
        Next
        ' After the loop, iTr holds the separator count of the last non-empty line.
        iDB_Field_SpaltenCount = iTr

    End Sub

    ''' <summary>
    ''' The parameters shadow the module counters of the same names. Both are upper indexes: rows
    ''' 0..Zeilen and columns 0..Spalten are written. Returns False when the file could not be
    ''' written.
    ''' </summary>
    Public Function DB_Save(ByVal sFName As String, ByVal sTrenn As String, ByVal iDB_Field_ZeilenCount As Integer, _
                        ByVal iDB_Field_SpaltenCount As Integer) As Boolean

        Dim sw As IO.StreamWriter = Nothing
        ' A write error ends the save with False, which can leave the file partly written; Finally
        ' still closes the writer.
        Try
            Dim s_Saz As String
            Dim i As Integer, j As Integer

            ' Append is False, so any existing file is overwritten.
            sw = New IO.StreamWriter(sFName, False, System.Text.Encoding.Default)

            For i = 0 To iDB_Field_ZeilenCount
                s_Saz = ""
                ' Every column except the last is followed by the separator, so with a column
                ' upper index of 2 a row is written as "a;b;c".
                For j = 0 To iDB_Field_SpaltenCount - 1
                    s_Saz = s_Saz + sDB_Field(i, j) & sTrenn
                Next
                If i < iDB_Field_ZeilenCount Then
                    s_Saz = s_Saz & sDB_Field(i, iDB_Field_SpaltenCount) & vbCrLf
                Else
                    ' The final row ends with a lone CR instead of CRLF; DB_Load also splits on
                    ' vbCr.
                    s_Saz = s_Saz & sDB_Field(i, iDB_Field_SpaltenCount) & Chr(13)
                End If
                sw.Write(s_Saz)
            Next

        Catch ex As Exception
            Return False
        Finally
            If Not IsNothing(sw) Then
                sw.Close()
            End If
        End Try
        Return True

    End Function

    Public Function FileExists(ByVal sFile As String) As Boolean
        Return System.IO.File.Exists(sFile)
    End Function

    Public Function FolderExists(ByVal sPath As String) As Boolean
        Return System.IO.Directory.Exists(sPath)
    End Function

    Public Sub CopyFolder(ByVal sSrcPath As String _
        , ByVal sDestPath As String _
        , Optional ByVal bSubFolder As Boolean = True _
        , Optional ByVal bOverWrite As Boolean = True)

        ' The destination is created before copying, so File.Copy always has a target folder.
        If System.IO.Directory.Exists(sDestPath) = False Then
            System.IO.Directory.CreateDirectory(sDestPath)
        End If

        Dim sFileName As String
        For Each s As String In System.IO.Directory.GetFiles(sSrcPath)
            sFileName = System.IO.Path.GetFileName(s)
            ' When bOverWrite is False, files already present at the destination are skipped;
            ' otherwise Copy replaces them.
            If (bOverWrite = True) Or (System.IO.File.Exists(sDestPath & "\" & sFileName) = False) Then
                System.IO.File.Copy(s, sDestPath & "\" & sFileName, True)
            End If
        Next

        If bSubFolder Then
            Dim sFolderName As String
            For Each s As String In System.IO.Directory.GetDirectories(sSrcPath)
                ' A source subfolder whose path equals the destination, as when copying a folder
                ' into its own child, is not copied, so the copy does not recurse into itself.
                If s <> sDestPath Then
                    sFolderName = System.IO.Path.GetFileName(s)
                    ' Recursive calls always pass True, so once subfolders are enabled the whole
                    ' tree below is copied.
                    CopyFolder(s, sDestPath & "\" & sFolderName, True, bOverWrite)
                End If
            Next
        End If
    End Sub

End Module
