' Keeps the program's translated interface texts both in a comma-separated language file and in
' the languages grid. The file's first line lists the language names, and each of the 312 lines
' after it holds one text per language, with fields split by ", ". UpdateLabelsFromLanguagesFile
' drives loading: it validates the file with IsLanguageFileOk, then rebuilds or extends it with
' CreateRepairLanguagesFile, then fills the grid. If the labels cannot be updated, it deletes the
' files and starts over. The grid, whose column stconfig.ilanguage is the active language, is
' edited through AddLanguage and DeleteLanguageFromDataGrid and written back by
' SaveLanguagesIntoFile.
Imports System.IO

Module ModuleLanguages
    Sub UpdateStatusLabelsFromLanguagesFile()
        ' The label is rebuilt only when bStatusConnection is 2; otherwise it is left unchanged.
        ' Row 53 of the active language column starts the text. Serial types 0 and 1 add the
        ' selected port and a fixed 19200 baud, while types 2 and 3 add row 11's text and the port
        ' number, with the IP address only for type 2.
        If bStatusConnection = 2 Then
            If stconfig.icommunication_type = 0 Then
                FormMainClass.StatusLabelComText.Text = CStr(FormLanguagesClass.DataGridLanguages.Item(stconfig.ilanguage, 53).Value) & ". "
                FormMainClass.StatusLabelComText.Text += FormSettingsClass.cmbComm.Text & ": 19200baud"
            ElseIf stconfig.icommunication_type = 1 Then
                FormMainClass.StatusLabelComText.Text = CStr(FormLanguagesClass.DataGridLanguages.Item(stconfig.ilanguage, 53).Value) & ". "
                FormMainClass.StatusLabelComText.Text += FormSettingsClass.cmbCommModem.Text & ": 19200baud"
            ElseIf stconfig.icommunication_type = 2 Or stconfig.icommunication_type = 3 Then
                FormMainClass.StatusLabelComText.Text = CStr(FormLanguagesClass.DataGridLanguages.Item(stconfig.ilanguage, 53).Value) & ". "
                If stconfig.icommunication_type = 2 Then
                    FormMainClass.StatusLabelComText.Text += FormSettingsClass.txtIP.Text & " "
                End If
                FormMainClass.StatusLabelComText.Text += CStr(FormLanguagesClass.DataGridLanguages.Item(stconfig.ilanguage, 11).Value)
                FormMainClass.StatusLabelComText.Text += ": " & FormSettingsClass.txtIP_PORT.Text
            End If
        End If
    End Sub

    Public Function UpdateLabelsFromLanguagesFile() As Boolean
        Dim iNum As Integer
        ' brefresh_combovalue stays True for the whole reload and is cleared at the end.
        brefresh_combovalue = True
        iNum = 0
        If Not IsLanguageFileOk() Then
            ' iNum becomes the number of text rows that the repair appended; it stays 0 when the
            ' file was already valid.
            iNum = CreateRepairLanguagesFile()
        End If
        UpdateDataGridLanguagesFromFile()
        ' A failed label update deletes the files and reruns this function through
        ' RestoreLanguageFile, so the grid is loaded again from a rebuilt file.
        If Not UpdateLabelsFromDataGridLanguages() Then
            RestoreLanguageFile()
        End If
        ' The notice is skipped when the whole file was new (312 rows) or when only one language
        ' column exists, because then nothing is left untranslated.
        If iNum > 0 And Not iNum = 312 And FormLanguagesClass.DataGridLanguages.ColumnCount > 1 Then
            Dim str As String
            Try
                ' Rows 220 and 221 hold the notice in the active language; if the grid lacks them,
                ' the English fallback text is used.
                str = CStr(FormLanguagesClass.DataGridLanguages.Item(stconfig.ilanguage, 220).Value) & vbNewLine
                str = str & CStr(FormLanguagesClass.DataGridLanguages.Item(stconfig.ilanguage, 221).Value)
            Catch
                str = "New messages to translate from English." & vbNewLine & "Check last messages on Languages Menu"
            End Try
            MsgBox(iNum & " " & str, vbInformation, "Warning")
        End If
        brefresh_combovalue = False
    End Function

    Public Sub RestoreLanguageFile()
        ' Removes the .lng files from the program folder and reloads; if the language file was
        ' among them, the reload rebuilds it from sLabels.
        DeleteLanguageFile()
        UpdateLabelsFromLanguagesFile()
    End Sub

    ''' <summary>
    ''' A file counts as valid only if it exists, every line has as many ", " separators as the
    ''' header, and exactly 312 lines follow the header. For example, a header of "English, Deutsch"
    ''' has one separator, so each of the 312 text lines must also split into two fields.
    ''' </summary>
    Public Function IsLanguageFileOk() As Boolean
        Dim last_ucount As Integer
        Dim count As Integer
        Dim ucount As Integer
        Dim reader As StreamReader
        ucount = 0
        count = 0
        IsLanguageFileOk = True
        If Not File.Exists(spathLanguages) Then
            IsLanguageFileOk = False
        Else
            reader = File.OpenText(spathLanguages)
            last_ucount = Split(reader.ReadLine, ", ").Length - 1
            count = 0
            While reader.Peek() >= 0
                ucount = Split(reader.ReadLine, ", ").Length - 1
                If Not ucount = last_ucount Then
                    IsLanguageFileOk = False
                    Exit While
                Else
                    last_ucount = ucount
                End If
                count = count + 1
            End While
            reader.Close()
            If IsLanguageFileOk AndAlso count <> 312 Then
                IsLanguageFileOk = False
            End If
        End If
    End Function

    Public Sub UpdateDataGridLanguagesFromFile()
        Dim b As Boolean
        Dim column As Integer
        Dim reader As StreamReader
        Dim headerText As System.Windows.Forms.DataGridViewCellStyle
        Dim icolumn As Integer
        Dim icolumns As Integer
        Dim s_array As String()
        Dim irow As Integer

        ' The file is opened outside the Try, so a missing file raises to the caller, while errors
        ' during filling of the grid are swallowed.
        reader = File.OpenText(spathLanguages)

        Try
            FormLanguagesClass.DataGridLanguages.Columns.Clear()

            headerText = New System.Windows.Forms.DataGridViewCellStyle
            headerText.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            FormLanguagesClass.DataGridLanguages.ColumnHeadersDefaultCellStyle = headerText
            s_array = Split(reader.ReadLine, ", ")

            icolumns = s_array.Length
            FormLanguagesClass.cmbLanguages.Items.Clear()
            b = False   'default language
            For icolumn = 0 To s_array.Length - 1
                FormLanguagesClass.DataGridLanguages.Columns.Add(CStr(icolumn), s_array(icolumn))
                FormLanguagesClass.DataGridLanguages.Columns(icolumn).SortMode = DataGridViewColumnSortMode.NotSortable
                FormLanguagesClass.cmbLanguages.Items.Add(icolumn)
                FormLanguagesClass.cmbLanguages.Items(icolumn) = s_array(icolumn)
                ' The combo text is set to the configured language on every pass; if that name is
                ' not among the headers, the fallback below replaces it.
                FormLanguagesClass.cmbLanguages.Text = stconfig.slanguage
                ' A header equal to the configured name makes its column the active language; with
                ' duplicate names, the last match wins.
                If s_array(icolumn) = stconfig.slanguage Then
                    stconfig.ilanguage = icolumn
                    b = True
                End If
            Next
            ' Column 0 holds the texts that empty cells in other columns take on save, so it
            ' cannot be edited.
            FormLanguagesClass.DataGridLanguages.Columns(0).ReadOnly = True
            If Not b Then
                stconfig.ilanguage = 0
                FormLanguagesClass.cmbLanguages.Text = "English"
            End If

            irow = 0
            FormLanguagesClass.DataGridLanguages.Rows.Clear()
            While reader.Peek() >= 0
                ' Each later line becomes one grid row, with its fields filling the columns from
                ' the left.
                s_array = Split(reader.ReadLine, ", ")
                FormLanguagesClass.DataGridLanguages.Rows.Add()
                For column = 0 To s_array.Length - 1
                    ' A ", " inside a text is saved as a comma and a no-break space; it comes back here.
                    FormLanguagesClass.DataGridLanguages.Item(column, irow).Value = Replace(s_array(column), "," & ChrW(160), ", ")
                Next
                irow = irow + 1
            End While
            reader.Close()

        Catch ex As Exception

        End Try
    End Sub

    Public Sub AddLanguage()
        Dim pos As Integer
        Dim str_input As String

        str_input = InputBox("Language:", "Write Language", "")
        ' A ", " in the name would split the header into an extra column when saved, so it is
        ' reduced to a bare comma.
        pos = InStr(str_input, ", ")
        If pos > 0 Then
            str_input = Replace(str_input, ", ", ",")
        End If

        ' Cancelling the input box gives an empty string, so nothing is added. The new column is
        ' named by its index, takes the typed text as its header, and starts with empty cells that
        ' SaveLanguagesIntoFile later fills with the column-0 text.
        If str_input <> "" Then
            With FormLanguagesClass.DataGridLanguages
                .Columns.Add(CStr(.ColumnCount), str_input)
                .Columns(.ColumnCount - 1).SortMode = DataGridViewColumnSortMode.NotSortable
                .Columns(.ColumnCount - 1).DisplayIndex = .ColumnCount - 1
            End With
        End If

    End Sub

    Public Sub DeleteLanguageFromDataGrid()
        Dim s As String
        Dim n_col As Integer
        Dim str_input As String
        Dim col_header As String
        Dim b_exist As Boolean
        Dim icolumn As Integer
        Dim iend_column As Integer

        str_input = InputBox("Language:", "Delete Language", "")
        If str_input <> "" Then
            iend_column = FormLanguagesClass.DataGridLanguages.Columns.Count - 1
            ' The search starts at column 1, so column 0 can never be deleted. The match ignores
            ' case, and when several headers match, the last one is removed.
            For icolumn = 1 To iend_column
                col_header = FormLanguagesClass.DataGridLanguages.Columns(icolumn).HeaderText
                If UCase(str_input) = UCase(col_header) Or str_input = col_header Then
                    b_exist = True
                    n_col = icolumn
                End If
            Next

            If b_exist Then
                FormLanguagesClass.DataGridLanguages.Columns.RemoveAt(n_col)
                ' The current language keeps its column; deleting it goes back to English.
                If stconfig.ilanguage = n_col Then
                    stconfig.ilanguage = 0
                ElseIf stconfig.ilanguage > n_col Then
                    stconfig.ilanguage -= 1
                End If
                FormLanguagesClass.DataGridLanguages.Refresh()
            Else
                ' Row 222 holds the not-found message in the active language.
                s = CStr(FormLanguagesClass.DataGridLanguages.Item(stconfig.ilanguage, 222).Value) & vbNewLine
                MsgBox(s, vbOKOnly, "Error")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Looks for .lng files in the program folder and checks only the first one, using the same
    ''' field-count rule as IsLanguageFileOk but without the 312-row limit. A consistent file with
    ''' two or more columns is renamed to spathLanguages and extended. Otherwise every .lng file is
    ''' deleted and a new English-only file is started. The result is 312 minus count, which is the
    ''' number of rows appended.
    ''' </summary>
    Public Function CreateRepairLanguagesFile() As Integer
        Dim count As Integer
        Dim last_ucount As Integer
        Dim ucount As Integer
        Dim file_pattern() As String
        Dim row As Integer
        Dim column As Integer
        Dim texto As String
        Dim writer As StreamWriter
        Dim reader As StreamReader
        Dim ex As Exception
        Dim newnumcolumns As Integer
        Dim iget_result(0) As String
        Dim file_list As ObjectModel.ReadOnlyCollection(Of String)

        iget_result(0) = "*.lng"
        file_pattern = iget_result
        count = 0
        ucount = 0
        Try
            file_list = My.Computer.FileSystem.GetFiles(Application.StartupPath.ToString, FileIO.SearchOption.SearchTopLevelOnly, file_pattern)

            If file_list.Count > 0 Then
                reader = File.OpenText(file_list(0))
                last_ucount = Split(reader.ReadLine, ", ").Length - 1
                count = 0
                While reader.Peek() >= 0
                    ucount = Split(reader.ReadLine, ", ").Length - 1
                    If Not ucount = last_ucount Then
                        ucount = 0
                        count = 0
                        Exit While
                    Else
                        last_ucount = ucount
                    End If
                    count = count + 1
                End While
                reader.Close()

                ' ucount above zero means the file was consistent and had at least one separator,
                ' so it held two or more languages; a mismatch has already reset ucount to zero.
                If ucount > 0 Then
                    FileSystem.Rename(file_list(0), spathLanguages)
                Else
                    For row = 0 To file_list.Count - 1
                        My.Computer.FileSystem.DeleteFile(file_list(row).ToString)
                    Next
                    count = 0
                End If
            End If

        Catch ex
        End Try
        ' A new file starts with only the header line "English", so the rows appended below have a
        ' single field.
        If count = 0 Then
            File.WriteAllText(spathLanguages, "English" & vbNewLine)
        End If

        writer = File.AppendText(spathLanguages)
        File.SetAttributes(spathLanguages, IO.FileAttributes.Normal)

        ' Example: a three-language file with 300 text rows gives count 300 and ucount 2, so rows
        ' 300 to 311 are appended as "text, text, text" and the function returns 12. A new file
        ' gives count 0 and returns 312. With more than 312 rows, nothing is appended and the
        ' result is negative.
        For row = count To 311
            texto = sLabels(row)
            If ucount > 0 Then
                For column = 0 To ucount - 1
                    texto = texto & ", " & sLabels(row)
                Next
            End If
            writer.WriteLine(texto)
        Next
        writer.Flush()
        writer.Close()

        newnumcolumns = 311 - (count - 1)

        CreateRepairLanguagesFile = newnumcolumns
    End Function

    Public Sub DeleteLanguageFile()
        Dim i As Integer
        Dim iget_result(0) As String
        Dim file_list As ObjectModel.ReadOnlyCollection(Of String)
        Dim file_pattern() As String
        Dim ex As Exception

        iget_result(0) = "*.lng"
        file_pattern = iget_result

        i = 0

        Try
            ' Only the top level of the program folder is searched, and any error ends the
            ' deletion silently.
            file_list = My.Computer.FileSystem.GetFiles(Application.StartupPath.ToString, FileIO.SearchOption.SearchTopLevelOnly, file_pattern)

            For i = 0 To file_list.Count - 1
                My.Computer.FileSystem.DeleteFile(file_list(i).ToString)
            Next

        Catch ex
        End Try

    End Sub

    Public Sub SaveLanguagesIntoFile()
        Dim irows As Integer
        Dim icolumn As Integer
        Dim icolumns As Integer
        Dim writer As StreamWriter
        Dim s As String

        icolumns = FormLanguagesClass.DataGridLanguages.ColumnCount

        ' The file is written only when it already exists, and then its whole content is replaced.
        If File.Exists(spathLanguages) Then
            writer = File.CreateText(spathLanguages)

            With FormLanguagesClass.DataGridLanguages
                s = ""
                ' Header names are joined with ", " in column order, which gives the line that
                ' IsLanguageFileOk compares every row against.
                For irows = 0 To icolumns - 1
                    s = s & .Columns(irows).HeaderText
                    If irows < (icolumns - 1) Then
                        s = s & ", "
                    End If
                Next
                writer.WriteLine(s)

                For irows = 0 To .RowCount - 1
                    s = ""
                    For icolumn = 0 To .ColumnCount - 1
                        ' Empty or single-space cells take the English text, both in the grid
                        ' and in the file, so every row keeps the header's field count. A
                        ' translation that itself contains ", " is written with a no-break
                        ' space after the comma, so it adds no field; the reader puts ", " back.
                        If CStr(.Item(icolumn, irows).Value) = "" Or CStr(.Item(icolumn, irows).Value) = " " Then
                            .Item(icolumn, irows).Value = .Item(0, irows).Value
                        End If
                        s = s & Replace(CStr(.Item(icolumn, irows).Value), ", ", "," & ChrW(160))
                        If icolumn < (.ColumnCount - 1) Then
                            s = s & ", "
                        End If
                    Next
                    writer.WriteLine(s)
                Next

            End With

            writer.Flush()
            writer.Close()
        End If

    End Sub

End Module
