Public Class frmMainSort
    Private Sub btnSortCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSortCancel.Click

        'Clear possible saved sort positions and values
        DisableSort()
        Close()

    End Sub

    Private Sub btnSortSort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSortSort.Click

        View_Sorter()

    End Sub

    Private Sub btnSortIDOldNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSortIDOldNew.Click

        Try
            With Me
                ' The list only accepts items it holds, so "ID" is added just long enough to be
                ' selected as the first criterion.
                .cbSort1.Items.Add("ID")
                .cbSort1.SelectedItem = "ID"
                ' Later criteria are cleared so the sort runs on ID alone.
                .cbSort2.SelectedIndex = -1
                .cbSort3.SelectedIndex = -1
                ' Index 0 is "A to Z", giving ID ASC, oldest first.
                .cbSortDir1.SelectedIndex = 0
            End With
            View_Sorter()
            ' Removes the temporary "ID" entry so it is not left in the first list.
            cbSort1.Items.Remove("ID")
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "ID Sort Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnSortIDNewOld_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSortIDNewOld.Click

        Try
            With Me
                .cbSort1.Items.Add("ID")
                .cbSort1.SelectedItem = "ID"
                .cbSort2.SelectedIndex = -1
                .cbSort3.SelectedIndex = -1
                ' Index 1 is "Z to A", giving ID DESC, newest first.
                .cbSortDir1.SelectedIndex = 1
            End With
            View_Sorter()
            cbSort1.Items.Remove("ID")
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "ID Sort Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a sort from up to three picks, binds a new DataView to the main grid, then closes.
    ''' </summary>
    Private Sub View_Sorter()
        'This sub handles the sorting of the data

        Dim strTableName As String = ""
        Dim strCol1 As String
        Dim strCol2 As String
        Dim strCol3 As String
        Dim strDir1 As String
        Dim strDir2 As String
        Dim strDir3 As String
        Dim strDatabaseSort As String = "" ''Variable for DataView Sorting method

        ' The second and third lists are enabled only after the first is chosen, so an empty first
        ' pick means no sort.
        If cbSort1.Text = "" Then
            'Nothing to sort so just return
            Exit Sub
        End If

        'Determine table being used
        strTableName = MainForm.lblLoadedDB.Text

        'Determine working table for sorting
        Dim tblSort As DataTable = Determine_LoadedDB_Table(strTableName)

        'Sort by criteria 1
        If cbSort1.Text <> "" Then
            'Determine col
            strCol1 = cbSort1.Text
            'Determine dir
            If cbSortDir1.Text = "A to Z" Then
                ' Any text other than "A to Z", including an empty one, gives DESC.
                strDir1 = "ASC"
            Else
                strDir1 = "DESC"
            End If
            ' The header text is used as the DataTable column name, so the two must match.
            ' Example: "Title ASC, Year DESC".
            strDatabaseSort = strCol1 & " " & strDir1
        End If
        'Sort by criteria 2
        If cbSort2.Text <> "" Then
            'Determine col
            strCol2 = cbSort2.Text
            'Determine dir
            If cbSortDir2.Text = "A to Z" Then
                strDir2 = "ASC"
            Else
                strDir2 = "DESC"
            End If
            strDatabaseSort = strDatabaseSort & ", " & strCol2 & " " & strDir2
        End If
        'Sort by criteria 3
        If cbSort3.Text <> "" Then
            'Determine col
            strCol3 = cbSort3.Text
            'Determine dir
            If cbSortDir3.Text = "A to Z" Then
                strDir3 = "ASC"
            Else
                strDir3 = "DESC"
            End If
            strDatabaseSort = strDatabaseSort & ", " & strCol3 & " " & strDir3
        End If

        'Do the Sort
        Dim dvSorted As Data.DataView
        'Make the data view
        dvSorted = New Data.DataView(tblSort)
        'Set sort
        dvSorted.Sort = strDatabaseSort
        'Put sorted data into grid
        MainForm.dgvMain.DataSource = dvSorted

        'Clear possible saved sort positions and values
        DisableSort()
        Close()

    End Sub

    Private Sub frmMainSort_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        ' These values are not declared in this form and outlast it. Clearing them keeps the next
        ' opening from reinserting an item from this session.
        strSort2 = "" 'Clear possbile saved sort position and value
        strSort3 = "" 'Clear possbile saved sort position and value
        intSort2Pos = 0 'Clear possbile saved sort position and value
        intSort3Pos = 0 'Clear possbile saved sort position and value
    End Sub

    Private Sub frmMainSort_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Dim intColCount As Integer = MainForm.dgvMain.Columns.Count 'Determine number of col in sort grid
        ' Close does not leave this sub, so the lists below are still filled.
        If MainForm.dgvMain.Rows.Count < 3 Then
            MessageBox.Show("One row only can not be sorted.", "Abort Data Sorting", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Close()
        End If

        'Clear combo box items
        With Me
            .cbSort1.Items.Clear()
            .cbSort2.Items.Clear()
            .cbSort3.Items.Clear()
        End With
        'Load combo box items
        For intCnt As Integer = 0 To intColCount - 1
            'Only add visible columns to combo boxes
            If MainForm.dgvMain.Columns(intCnt).Visible = True Then
                ' All three lists start with the same visible headers in grid order, which the
                ' saved positions rely on.
                cbSort1.Items.Add(MainForm.dgvMain.Columns(intCnt).HeaderText)
                cbSort2.Items.Add(MainForm.dgvMain.Columns(intCnt).HeaderText)
                cbSort3.Items.Add(MainForm.dgvMain.Columns(intCnt).HeaderText)
            End If
        Next intCnt

        With Me
            .cbSort1.SelectedIndex = -1
            .cbSort2.SelectedIndex = -1
            .cbSort3.SelectedIndex = -1
            .cbSortDir1.SelectedIndex = 0
            .cbSortDir2.SelectedIndex = 0
            .cbSortDir3.SelectedIndex = 0
        End With
        'Set common controls tool tips for form
        With Me.ToolTipMainSort
            .SetToolTip(Me.btnSortIDOldNew, "Sort records in order added to the database")
            .SetToolTip(Me.btnSortIDNewOld, "Sort records to show newest on top")
        End With

    End Sub

    Private Sub cbSort1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbSort1.SelectedIndexChanged

        With Me
            If .cbSort1.Text <> "" Then
                .cbSort2.Enabled = True
                .cbSortDir2.Enabled = True
                'Reinsert possible saved sort item to hide dublicate selection
                If Len(strSort2) > 0 Then
                    ' The previous pick goes back at its old index. cbSort1 loses no items, so its
                    ' index matches cbSort2; cbSort3 may also lack the second pick, which shifts
                    ' the index down by one when that pick lies before it. Example: "Year" taken
                    ' from index 2 returns to index 2.
                    .cbSort2.Items.Insert(intSort2Pos, strSort2)
                    Dim intPos3 As Integer = intSort2Pos
                    If Len(strSort3) > 0 AndAlso Not .cbSort3.Items.Contains(strSort3) AndAlso .cbSort1.Items.IndexOf(strSort3) < intSort2Pos Then intPos3 -= 1
                    .cbSort3.Items.Insert(intPos3, strSort2)
                End If
                strSort2 = CStr(.cbSort1.SelectedItem)
                'Determine position of selected item
                intSort2Pos = .cbSort1.SelectedIndex
                .cbSort2.Items.Remove(strSort2)
                .cbSort3.Items.Remove(strSort2)
            ' Clearing the first criterion disables and clears the second and third.
            ElseIf .cbSort1.Text = "" Then
                .cbSort2.Enabled = False
                .cbSortDir2.Enabled = False
                .cbSort2.SelectedIndex = -1
                .cbSort3.Enabled = False
                .cbSortDir3.Enabled = False
                .cbSort3.SelectedIndex = -1
            End If
        End With
    End Sub

    Private Sub cbSort2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbSort2.SelectedIndexChanged

        With Me
            If .cbSort2.Text <> "" Then
                .cbSort3.Enabled = True
                .cbSortDir3.Enabled = True
                'Reinsert possible saved sort item to hide dublicate selection
                If Len(strSort3) > 0 Then .cbSort3.Items.Insert(intSort3Pos, strSort3)
                strSort3 = CStr(.cbSort2.SelectedItem)
                'Determine position of selected item
                intSort3Pos = .cbSort2.SelectedIndex
                .cbSort3.Items.Remove(strSort3)
            ElseIf .cbSort2.Text = "" Then
                .cbSort3.Enabled = False
                .cbSortDir3.Enabled = False
                .cbSort3.SelectedIndex = -1
            End If
        End With
    End Sub

    ''' <summary>
    ''' Only disables controls; the lists and saved picks are left as they are.
    ''' </summary>
    Private Sub DisableSort()

        With Me
            .cbSort2.Enabled = False
            .cbSort3.Enabled = False
            .cbSortDir2.Enabled = False
            .cbSortDir3.Enabled = False
        End With
    End Sub
End Class
