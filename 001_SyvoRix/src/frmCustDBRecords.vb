Public Class frmCustDBRecords

#Region "Private Events"

    ''' <summary>
    ''' Undoes the Load changes so the next opening starts from the six designer fields. It removes
    ''' the added controls, disables Notes and clears the first six textboxes.
    ''' </summary>
    Private Sub frmCustDBRecords_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ''Remove dynamically created form controls.
        Dim ctlCustDBRecs(Controls.Count - 1) As Control
        Controls.CopyTo(ctlCustDBRecs, 0)
        For Each ctlCustDBRec As Control In ctlCustDBRecs

            If TypeOf ctlCustDBRec Is System.Windows.Forms.Label _
            Or TypeOf ctlCustDBRec Is System.Windows.Forms.TextBox Then

                ''Remove dynamically created controls
                If ctlCustDBRec.Top > 180 Then
                    Dim fntCtl As System.Drawing.Font = ctlCustDBRec.Font
                    Controls.Remove(ctlCustDBRec)
                    ctlCustDBRec.Dispose()
                    ''A textbox font is shared by a row of added textboxes, so it goes with the last of them
                    If TypeOf ctlCustDBRec Is System.Windows.Forms.TextBox AndAlso Not Controls.Cast(Of Control).Any(Function(c) c.Font Is fntCtl) Then fntCtl.Dispose()
                End If

            End If

        Next

        ''disable the note button on close
        btnCustDBRecNote.Enabled = False

        ''Clear textbox fields 1 - 6
        For intFldNbr As Integer = 1 To 6

            Controls("textbox" & intFldNbr).Text = ""

        Next

    End Sub

    ''' <summary>
    ''' Builds one label and textbox per column after column 0. It shows the six designer pairs,
    ''' hides the unused ones when there are fewer fields, and adds pairs of controls when there are
    ''' more. In edit mode it then fills the textboxes from the selected row.
    ''' </summary>
    Private Sub frmCustDBRecords_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim intFldCnt As Integer
        Dim intFldDif As Integer
        Dim intFldRem As Integer
        Dim intLblTLX As Integer = 10
        Dim intLblTRX1 As Integer = 250
        ' The first added row starts just below the designer's third row, at 160 and 180. Each
        ' further row is placed 50 pixels lower.
        Dim intLblY As Integer = 210
        Dim intTxtY As Integer = 230
        ' Numbering of the added controls continues after the six designer pairs. The same number
        ' is used as the TabIndex.
        Dim intTxtNumber As Integer = 7

        Try

            ''Find the last column in the table
            intFldCnt = c_dtCustomDB.Columns.Count - 1

            ''Show labels and textboxes 1 - 6 and reset the text.
            For intFldNbr As Integer = 1 To 6

                ' Looking up controls by key ignores case, so "label1" finds the designer's
                ' Label1.
                Controls("label" & intFldNbr).Visible = True
                Controls("textbox" & intFldNbr).Visible = True
                Controls("textbox" & intFldNbr).Text = ""

            Next

            ''Test number of columns
            ''If 6, then only a 3 row form to display all data
            ''If less than 6, then unneeded labels and textboxes are hidden
            ''If more than 6, then columns are used to calculate form height

            ''If there are more than six columns, then personalize table to fit column data
            If intFldCnt > 6 Then

                intFldDif = intFldCnt - 6
                intFldRem = Math.Ceiling(intFldDif / 2)

                ''Add two new label fields
                For intFldNbr As Integer = 1 To intFldRem

                    ''Create a new labels and text boxes
                    Dim lbl1, lbl2 As New System.Windows.Forms.Label
                    Dim txt1, txt2 As New System.Windows.Forms.TextBox

                    ''Reset height of form
                    Me.Height = 300 + (intFldRem * 50)

                    ''Set up first label
                    With lbl1
                        .Name = "Label" & intTxtNumber
                        .Location = New Point(intLblTLX, intLblY)
                        .AutoSize = True
                    End With
                    Me.Controls.Add(lbl1)

                    ''Set up second label
                    With lbl2
                        .Name = "Label" & intTxtNumber + 1
                        .Location = New Point(intLblTRX1, intLblY)
                        .AutoSize = True
                    End With
                    Me.Controls.Add(lbl2)

                    ''Font for all autocreated textboxes
                    Dim curFont As New System.Drawing.Font("Microsoft Sans Serif", 9, FontStyle.Regular)

                    ''Set up textbox
                    With txt1
                        .Name = "Textbox" & intTxtNumber
                        .Location = New Point(intLblTLX, intTxtY)
                        .Size = New Size(220, 21)
                        .ForeColor = Color.MediumBlue
                        .Font = curFont
                        .TabIndex = intTxtNumber
                    End With
                    Me.Controls.Add(txt1)

                    ''Set up second textbox
                    With txt2
                        .Name = "Textbox" & intTxtNumber + 1
                        .Location = New Point(intLblTRX1, intTxtY)
                        .Size = New Size(220, 21)
                        .ForeColor = Color.MediumBlue
                        .Font = curFont
                        .TabIndex = intTxtNumber + 1
                    End With
                    Me.Controls.Add(txt2)

                    ''Increase Y position
                    intLblY = intLblY + 50
                    intTxtY = intTxtY + 50
                    intTxtNumber = intTxtNumber + 2
                Next

                ''If the difference is not divis then it must be reomved 
                ''as it is unnecessary and has not been used
                If intFldCnt Mod 2 <> 0 Then

                    Dim strDelLabelName As String = "Label" & intFldCnt + 1
                    Dim strDelTextName As String = "Textbox" & intFldCnt + 1

                    ''Find and delete the label
                    For Each ctlCustDBRec As Control In Controls

                        ''Remove unused labels
                        If ctlCustDBRec.Name = strDelLabelName Then Controls.RemoveByKey(strDelLabelName) : ctlCustDBRec.Dispose()

                    Next

                    ''Find and delete the textbox
                    For Each ctlCustDBRec As Control In Controls

                        ''Remove unused textboxes
                        If ctlCustDBRec.Name = strDelTextName Then Controls.RemoveByKey(strDelTextName) : ctlCustDBRec.Dispose()

                    Next

                End If

            ElseIf intFldCnt < 6 Then

                ''Hide the unassigned labels
                For intFldNbr As Integer = intFldCnt + 1 To 6

                    ''Hide all labels and textboxes
                    Controls("label" & intFldNbr).Visible = False
                    Controls("textbox" & intFldNbr).Visible = False

                Next

            End If

            ''Retrieve the fields (columns) for the active table
            ''and use to label the fields
            For intFldNbr As Integer = 1 To intFldCnt

                ' Column 0 has no input field. Label n shows column n, so textbox n is tied to
                ' column n by position.
                Controls("label" & intFldNbr).Text = StrConv(c_dtCustomDB.Columns(intFldNbr).ColumnName, VbStrConv.ProperCase)

            Next

            ''If the form is being opened to edit a record, then fill in the textboxes
            ''with information from the appropriate DB row.
            If blnCustRecEdit = True Then

                ''Retrieve the selected row's index
                Dim intCurrentRow As Integer = c_dtCustomDB.Rows.IndexOf(CType(MainForm.dgvMain.CurrentRow.DataBoundItem, DataRowView).Row)

                ''Enter data into the textboxes based on the database field
                For intFldNbr As Integer = 1 To intFldCnt

                    ''Check for null value in column for the selected row.
                    ''If data exist, then enter it into the corresponding text box
                    If Not IsDBNull(c_dtCustomDB.Rows(intCurrentRow)(c_dtCustomDB.Columns(intFldNbr).ToString)) Then

                        Controls("textbox" & intFldNbr).Text = _
                        c_dtCustomDB.Rows(intCurrentRow)(c_dtCustomDB.Columns(intFldNbr).ToString)

                    End If

                Next

            End If

            ''Add the title
            Me.Text = "Custom Database Records Editor: " & MainForm.lblLoadedDB.Text

            ''Position form
            If intFldCnt > 10 Then

                Me.Top = MainForm.Top

            End If

            ''Set focus to form to enable escape key if opened by hot keys
            Me.ActiveControl = Me.TextBox1

        Catch ex As Exception

            MessageBox.Show("Error: " & ex.Message, "Custom DB Record Editor Open Error", _
                MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub

    ''' <summary>
    ''' Removes the added controls and resets the height before closing, so a later opening can
    ''' rebuild the layout.
    ''' </summary>
    Private Sub btnCustDBRecClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCustDBRecClose.Click
        Dim intTxtFldCnt As Integer
        Dim intFldCnt As Integer

        ''Check for number of fields present      
        For Each ctlCustDBRec As Control In Controls

            ''Only select textboxes present on the windows form
            If TypeOf ctlCustDBRec Is System.Windows.Forms.TextBox Then

                ''Only select text boxes that are visible
                If ctlCustDBRec.Visible = True Then intTxtFldCnt = intTxtFldCnt + 1

            End If

        Next

        ''If there are more than six fields add, remove them
        If intTxtFldCnt > 6 Then

            ' Visible textboxes beyond six can only be the ones added in Load, which are numbered
            ' from 7 upward.
            intFldCnt = intTxtFldCnt

            For intFld As Integer = 7 To intFldCnt

                Dim strLblName As String = "Label" & intFld
                Dim strTxtName As String = "Textbox" & intFld

                ''Find and delete the added labels
                For Each ctlCustDBRec As Control In Controls

                    ''Remove unused labels
                    If ctlCustDBRec.Name = strLblName Then Controls.RemoveByKey(strLblName) : ctlCustDBRec.Dispose()

                Next

                ''Find and delete the added textboxes
                For Each ctlCustDBRec As Control In Controls

                    ''Remove unused textboxes
                    If ctlCustDBRec.Name = strTxtName Then
                        Dim fntTxt As System.Drawing.Font = ctlCustDBRec.Font
                        Controls.RemoveByKey(strTxtName)
                        ctlCustDBRec.Dispose()
                        If Not Controls.Cast(Of Control).Any(Function(c) c.Font Is fntTxt) Then fntTxt.Dispose()
                    End If

                Next

            Next

        End If

        ''Reset form height
        Me.Height = 300

        ''Close the form
        Me.Close()

    End Sub

    ''' <summary>
    ''' Adds a new row from the textboxes. It requires at least one non-empty field and offers to
    ''' cancel on a duplicate. Every path leaves blnCustRecAdd False.
    ''' </summary>
    Private Sub btnCustDBRecAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCustDBRecAdd.Click
        Dim drAddRow As DataRow = c_dtCustomDB.NewRow
        Dim intFldCnt As Integer = 0
        Dim intDataCnt As Integer = 0
        Dim strLblName As String
        Dim strLblData As String

        Try

            ''Find the number of visible textboxes and fields with data
            For Each ctlCustDBRec As Control In Controls

                ''Select textboxes with added data
                If TypeOf ctlCustDBRec Is System.Windows.Forms.TextBox Then

                    ''Only select text boxes that are visible
                    If ctlCustDBRec.Visible = True Then intFldCnt = intFldCnt + 1

                    ''Retrieve number of fields with data
                    If ctlCustDBRec.Text.Length > 0 Then intDataCnt = intDataCnt + 1

                End If

            Next

            ''If no data is present then return an error as record is empty
            If intDataCnt = 0 Then

                MessageBox.Show("At least one of the fields must contain data to add a record " & _
                "to the database.", "Database Records Save Error", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                blnCustRecAdd = False
                Exit Sub

            End If

            ''If the number of records exist, check for duplication
            If c_dtCustomDB.Rows.Count > 0 And intFldCnt > 1 Then

                For intIndex As Integer = 0 To c_dtCustomDB.Rows.Count - 1

                    ''If duplication exist then pose option to save or not
                    If Not IsDBNull(c_dtCustomDB.Rows(intIndex)(1)) AndAlso Not IsDBNull(c_dtCustomDB.Rows(intIndex)(2)) _
                    AndAlso c_dtCustomDB.Rows(intIndex)(1) = Trim(StrConv(TextBox1.Text, VbStrConv.ProperCase)) _
                    AndAlso c_dtCustomDB.Rows(intIndex)(2) = Trim(StrConv(TextBox2.Text, VbStrConv.ProperCase)) Then

                        If MessageBox.Show("A duplication exist in the database. Would you " & _
                        "like to continue?", "Duplication", MessageBoxButtons.YesNo, _
                        MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then

                            blnCustRecAdd = False
                            Exit Sub

                        Else

                            ' Leaves the loop after the first confirmed duplicate, so the question
                            ' is asked only once.
                            GoTo SaveRecord

                        End If

                    End If

                Next

            End If

SaveRecord:
            ''Assign data to columns.
            ''Make sure not to write data to the Primary ID field
            drAddRow("ID") = -1

            ''Take the information from the labels and textboxes and assign to the appropriate column
            For intFldNbr As Integer = 1 To intFldCnt

                strLblName = Controls("Label" & intFldNbr).Name
                strLblData = Controls("Label" & intFldNbr).Text

                ''Add column data from selected row.
                ''If the entered data is not of the data type the column expects then an error will be thrown.
                Try

                    ' The label text is used as the column key. DataRow lookup by name ignores
                    ' case, so the proper-cased label still finds its column. Changing label text
                    ' anywhere else breaks saving.
                    drAddRow(strLblData) = Trim(StrConv(Controls("Textbox" & intFldNbr).Text, VbStrConv.ProperCase))

                Catch ex As Exception

                    ' A field that fails conversion shows its own message and keeps its default
                    ' value. The remaining fields are still assigned, and the row is still added
                    ' and saved.
                    MessageBox.Show("Error: " & ex.Message, "Custom DB Record Add Data Type Error", _
                        MessageBoxButtons.OK, MessageBoxIcon.Error)

                End Try

            Next

            ''Add the row to the database
            c_dtCustomDB.Rows.Add(drAddRow)

            ''Add the handler to retrieve the identity of the inserted record
            RemoveHandler c_daCustomDB.RowUpdated, AddressOf OnRowUpdatedCDB
            AddHandler c_daCustomDB.RowUpdated, AddressOf OnRowUpdatedCDB

            ''Rebuild table schema
            c_cbCustomDB.RefreshSchema()

            ''Save records to the database
            c_daCustomDB.Update(c_dtCustomDB)

            ''If there is only one record in the table then 'refresh" the DataGridView to enable
            ''display in the datagridview.
            If c_dtCustomDB.Rows.Count = 1 Then DB_Custom_Open()

            ''Update the status record count
            MainForm.lblStatusRecordsMain.Text = _
            (MainForm.dgvMain.Rows.Count - 1) & " record(s) total."

            ''Clear the text boxes for new data
            For intFldNbr As Integer = 1 To intFldCnt

                Controls("Textbox" & intFldNbr).Text = ""

            Next

            ''Set the focus to the first textbox
            Me.ActiveControl = Me.TextBox1

            ''Clean up
            drAddRow = Nothing

            ''Set to prevent reset after save
            blnCustRecAdd = False

        Catch ex As Exception

            MessageBox.Show("Error: " & ex.Message, "Custom DB Record Add Error", _
                MessageBoxButtons.OK, MessageBoxIcon.Error)
            blnCustRecAdd = False

        End Try

    End Sub

    Private Shared Sub OnRowUpdatedCDB(ByVal sender As Object, ByVal args As System.Data.OleDb.OleDbRowUpdatedEventArgs)
        Dim intRowID As Integer = 0
        Dim cmdIdentity As New System.Data.OleDb.OleDbCommand("SELECT @@IDENTITY", c_cnADONetConnection)

        If args.StatementType = System.Data.StatementType.[Insert] Then
            ''Retrieve the primary ID of the added record
            intRowID = CInt(cmdIdentity.ExecuteScalar())
            args.Row("ID") = intRowID
        End If

    End Sub

    ''' <summary>
    ''' Writes the textboxes back into the row whose ID matches the selected grid row, then saves.
    ''' Every path leaves blnCustRecEdit False.
    ''' </summary>
    Private Sub btnCustDBRecUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCustDBRecUpdate.Click
        Dim drAddRow As DataRow
        Dim intFldCnt As Integer = 0
        Dim intDataCnt As Integer = 0
        Dim strLblName As String
        Dim strLblData As String

        Try

            ''If the datatable is empty then ignore.
            If c_dtCustomDB.Rows.Count = 0 Then Exit Sub

            ''Find the number of visible textboxes and fields with data
            For Each ctlCustDBRec As Control In Controls

                ''Select textboxes with added data
                If TypeOf ctlCustDBRec Is System.Windows.Forms.TextBox Then

                    ''Only select text boxes that are visible
                    If ctlCustDBRec.Visible = True Then intFldCnt = intFldCnt + 1

                    ''Retrieve number of fields with data
                    If ctlCustDBRec.Text.Length > 0 Then intDataCnt = intDataCnt + 1

                End If

            Next

            ''If all fields are empty then do not save the record
            ''This is to prevent a possibly unwanted empty record from being
            ''added into the database
            If intDataCnt = 0 Then

                MessageBox.Show("At least one of the fields must contain data to add a record " & _
                "to the database.", "Database Records Save Error", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                blnCustRecEdit = False
                Exit Sub

            End If

            ''Find the selected DGV row's index
            intDGVRow = MainForm.dgvMain.CurrentRow.Index

            ''Retrieve the record ID of the selected DGV row
            strRecID = MainForm.dgvMain.Item("ID", intDGVRow).Value

            ''Select then primary column of the DT
            dcDataCol(0) = c_dtCustomDB.Columns.Item("ID")
            ' Rows.Find needs a primary key on the DataTable, so ID is set as the key before
            ' searching.
            c_dtCustomDB.PrimaryKey = dcDataCol

            ''Point to the correct row using 'find'. 'Find' only seeks out the primary 
            ''column within the corresponding datatable to locate the appropriate row.
            drAddRow = c_dtCustomDB.Rows.Find(strRecID)

            ''If there are more than one record in the DB table with more than 1 columns in the table,
            ''then check for data redundancy prior to saving
            If c_dtCustomDB.Rows.Count > 1 And intFldCnt > 1 Then

                For intIndex As Integer = 0 To c_dtCustomDB.Rows.Count - 1

                    ''If duplication exist then pose option to save or not
                    If c_dtCustomDB.Rows(intIndex) IsNot drAddRow _
                    AndAlso Not IsDBNull(c_dtCustomDB.Rows(intIndex)(1)) AndAlso Not IsDBNull(c_dtCustomDB.Rows(intIndex)(2)) _
                    AndAlso c_dtCustomDB.Rows(intIndex)(1) = Trim(StrConv(TextBox1.Text, VbStrConv.ProperCase)) _
                    AndAlso c_dtCustomDB.Rows(intIndex)(2) = Trim(StrConv(TextBox2.Text, VbStrConv.ProperCase)) Then

                        If MessageBox.Show("A duplication exist in the database. Would you " & _
                        "like to continue?", "Duplication", MessageBoxButtons.YesNo, _
                        MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then

                            blnCustRecEdit = False
                            Exit Sub

                        Else

                            GoTo SaveRecord

                        End If

                    End If

                Next

            End If

SaveRecord:
            ''Assign data to columns.
            ''First, determine the column by revising the Label text, then assign the textbox
            ''data to the appropriate column.
            For intFldNbr As Integer = 1 To intFldCnt

                strLblName = Controls("Label" & intFldNbr).Name
                strLblData = Controls("Label" & intFldNbr).Text

                ''Add column data from selected row.
                ''If the entered data is not of the data type the column expects then an error will be thrown.
                Try

                    drAddRow(strLblData) = Trim(StrConv(Controls("Textbox" & intFldNbr).Text, VbStrConv.ProperCase))

                Catch ex As Exception

                    MessageBox.Show("Error: " & ex.Message, "Custom DB Record Add Data Type Error", _
                        MessageBoxButtons.OK, MessageBoxIcon.Error)

                End Try

            Next

            ''Save records to the database
            c_daCustomDB.Update(c_dtCustomDB)
            ' Leaves the shared connection closed after the save.
            c_cnADONetConnection.Close()

            ''Clean up
            blnCustRecEdit = False

        Catch ex As Exception

            MessageBox.Show("Error: " & ex.Message, "Custom DB Record Update Error", _
                MessageBoxButtons.OK, MessageBoxIcon.Error)
            blnCustRecEdit = False

        End Try

    End Sub

    ''' <summary>
    ''' Opens the notes dialog for the selected record. The file is named from the database ID and
    ''' the record ID, for example "notes_3_12.rtf" for database ID 3 and record 12.
    ''' </summary>
    Private Sub btnCustDBRecNote_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCustDBRecNote.Click
        Dim intRecID As Integer = 0

        Try

            ''Determine active application path
            strApplicationPath = strAppData & strAppName

            ''Set note window to initial load settings
            With frmNoteLyric.tslNoteLyricMain
                .Image = My.Resources.notes_48
                .Text = "Notes"
            End With

            'Disable the find shortcut
            frmNoteLyric.tsmiNoteLyricFind.Enabled = False

            ''Find the selected DGV row's index
            intDGVRow = MainForm.dgvMain.CurrentRow.Index

            ''Determine RecID from DGV
            intRecID = MainForm.dgvMain.Item("ID", intDGVRow).Value

            ''Open a note file and populate the rich text box
            ''Determine database ID.
            Dim strDBID As String = Determine_Database_ID()

            ''Determine complete path for notes
            Dim strNotePath As String = strApplicationPath & "\Notes"

            ''Determine note file name
            Dim strNoteFileName As String = "notes_" & strDBID & "_" & intRecID & ".rtf"

            With frmNoteLyric

                ''If the note file exist then enter text into RTXTBox
                If My.Computer.FileSystem.FileExists(strApplicationPath & "\Notes\" & strNoteFileName) Then

                    ''Retain the complete file path in a variable to enable individual record printing
                    strNoteLyricPrintPath = strApplicationPath & "\Notes\" & strNoteFileName

                    ''Enable options that were disbabled on form startup
                    With frmNoteLyric
                        .tsmiNoteLyricCopyFile.Enabled = True
                        .tsmiNoteLyricPrint.Enabled = True
                        .tsmiNoteLyricDelFile.Enabled = True
                        .tsmiNoteLyricSelectAll.Enabled = True
                        .cmnuNLSelectAll.Enabled = True
                    End With

                    ''Retrieve the rich text formated file
                    .rtxtNoteLyric.LoadFile(strApplicationPath & "\Notes\" & strNoteFileName)

                End If

                ''Set the ID function to the current record in the form. Also allow 
                ''readonly property setting
                Dim strRecordID As String = MainForm.dgvMain.Item(MainForm.dgvMain.Columns(1).Name, intDGVRow).Value _
                & " - " & MainForm.dgvMain.Item(MainForm.dgvMain.Columns(2).Name, intDGVRow).Value
                frmNoteLyric.lblNoteLyricRecordDetails.Text = strRecordID

                ''Show the lyric and note form
                .ShowDialog()

            End With

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Notes Open Error", _
            MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

End Class
