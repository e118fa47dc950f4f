Public Class Form1

    'Global variables definitions
    Dim FolderToHide As String
    Dim HiddenTable As New DataTable
    ''' <summary>
    ''' The existence of this file alone decides whether the login dialog is shown at start.
    ''' </summary>
    Dim PFile As String = Environment.CurrentDirectory & "\HDIR\Includes\usr\reload\bkp.txt"

    'Executed when the application begins.
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    'Main backstage execution block
    Private Sub Form1_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        'Ask for the password when one has been set
        If System.IO.File.Exists(PFile) AndAlso Login.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
            End
        End If

        Dim nC As New DataColumn("Currently Hidden folders")
        nC.DataType = System.Type.GetType("System.String")
        Dim nC1 As New DataColumn("Select to Unhide")
        nC1.DataType = System.Type.GetType("System.Boolean")

        HiddenTable.Columns.Add(nC)
        HiddenTable.Columns.Add(nC1)
        ' Bind only after both columns are added so the grid generates them.
        grdShowHidden.DataSource = HiddenTable

        ' On first run the list file is absent and the grid starts empty.
        If System.IO.File.Exists(Environment.CurrentDirectory & "\HDIR\Includes\data\Locked.txt") Then

            AddToTable(Environment.CurrentDirectory & "\HDIR\Includes\data\Locked.txt")

        End If

        ' Must run after binding, since it sizes Columns(0).
        GridDecoration()

    End Sub

    Private Sub toolexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        StoreToFile()
        End
    End Sub

    'Locking script for a specific folder
    Private Sub hide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hide.Click

        If FolderBrowserDialog1.ShowDialog = System.Windows.Forms.DialogResult.OK Then

            FolderToHide = FolderBrowserDialog1.SelectedPath
            FolderToHide = FolderToHide.TrimEnd()
            Dim di As New System.IO.DirectoryInfo(FolderToHide)
            di.Attributes = di.Attributes Or IO.FileAttributes.Hidden
            ' The overload without arguments reads FolderToHide, so that field must be set before
            ' this call.
            AddToTable()

        End If

    End Sub

    'Add record to table after Hiding
    Sub AddToTable()

        Dim newRow As DataRow = HiddenTable.NewRow()
        newRow(0) = FolderToHide
        newRow(1) = False
        HiddenTable.Rows.Add(newRow)

    End Sub

    'Add record to table on first run
    Sub AddToTable(ByVal ToReadFromFile As String)

        Dim FS As New System.IO.FileStream(ToReadFromFile, IO.FileMode.Open, IO.FileAccess.Read)
        Dim LoadContent As New System.IO.StreamReader(FS)
        LoadContent.BaseStream.Seek(0, IO.SeekOrigin.Begin)

        'Enumerate(load) in Grid Each record readed from the file
        While LoadContent.Peek() > -1

            Dim newRowC As DataRow = HiddenTable.NewRow()
            ' Each line is one folder path. The checkbox state is not stored, so every row loads
            ' unticked.
            newRowC(0) = LoadContent.ReadLine()
            newRowC(1) = False
            HiddenTable.Rows.Add(newRowC)

        End While
        LoadContent.Close()

    End Sub

    'Unhiding script for a specific record in the table
    Private Sub unhide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles unhide.Click

        ' Indices are only collected during the enumeration, because removing rows while
        ' enumerating the collection would stop the enumerator.
        Dim SelectedForDeletion = New List(Of Short)
        Dim enlist As System.Collections.IEnumerator = Me.HiddenTable.Rows.GetEnumerator()
        ' Starts at -1 so the first increment in the loop gives row index 0.
        Dim EachRowIndex As Short = -1

        'Step 1: Unhide specific file and add reference to the record from datatable
        While (enlist.MoveNext())
            EachRowIndex += 1
            'index Value 0 is reffering the folder path
            Dim FolderPath As String = CType(enlist.Current, DataRow)(0)
            'index Value 1 is reffering the state of the check box
            Dim UnHide As Boolean = CType(enlist.Current, DataRow)(1)

            ' Column 1 is never null here, because every row is created with False.
            If UnHide = True Then

                'Unhide file
                Dim di As New System.IO.DirectoryInfo(FolderPath)
                ' Clears only the Hidden bit and keeps the folder's other attributes.
                ' A folder deleted since it was listed has nothing to unhide; its row is removed as well.
                If di.Exists Then di.Attributes = di.Attributes And Not System.IO.FileAttributes.Hidden
                'Add reference
                SelectedForDeletion.Add(EachRowIndex)

            End If
        End While

        'Step 2: Explicitly sort list in descending order
        SelectedForDeletion.Reverse()

        'Step 3: Remove from grid(visual) & datatable; index 0 is the first row in datatable
        ' Commit the checkbox edit still pending in the grid first, or it lands on the row that
        ' moves into the removed row's place.
        Me.grdShowHidden.EndEdit()
        For each_Deletion As Int16 = 0 To SelectedForDeletion.Count - 1
            ' The list is descending at this point, so removing a higher index never shifts a
            ' lower one still to come. Ticked rows 1 and 3 give [3, 1]: removing 3 and then 1
            ' removes both intended rows.
            Me.HiddenTable.Rows.RemoveAt(SelectedForDeletion(each_Deletion))
        Next

    End Sub

    'Datagrid styling routine
    Sub GridDecoration()

        With Me.grdShowHidden

            .RowHeadersWidth = 20
            'change the column header height
            .ColumnHeadersHeight = 35
            'vertically center the column header text
            .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            'change the column header style
            .ColumnHeadersDefaultCellStyle.Font = New Font("Arial", 9, FontStyle.Bold)
            'Stretch columns to grid
            .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
            'Set relative width for the first column 'Folders path'
            .Columns(0).Width = 400
        End With

    End Sub

    'About display
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click

        AboutBox1.ShowDialog()

    End Sub

    'Password set button
    Private Sub password_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles password.Click

        SetPasswordvb.ShowDialog()

    End Sub

    'Functions for grid checkbox
    Private Sub grdShowHidden_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdShowHidden.CellContentClick
        'Ensure to click on the check box cell
        If e.ColumnIndex = 1 AndAlso e.RowIndex >= 0 Then
            'Manual check/uncheck
            ' The grid shows the table's DefaultView, so its row index is the view's, sorted or not.
            If HiddenTable.DefaultView(e.RowIndex).Item(1) = True Then
                ' Column 1 backs the checkbox column, so toggling the table value updates the
                ' grid.
                HiddenTable.DefaultView(e.RowIndex).Item(1) = False
            Else
                HiddenTable.DefaultView(e.RowIndex).Item(1) = True
            End If
        End If
    End Sub

    'Called before the program is closing
    Sub StoreToFile()

        Dim rowView As DataRow
        ' Must match the path read in Form1_Shown, or the saved list will not reload.
        Dim loFile As String = Environment.CurrentDirectory & "\HDIR\Includes\data\Locked.txt"
        Dim enlist As System.Collections.IEnumerator = HiddenTable.Rows.GetEnumerator()
        Dim StoreWriter As New System.Text.StringBuilder()

        While enlist.MoveNext
            rowView = enlist.Current
            StoreWriter.AppendLine(rowView(0))
        End While

        ' Overwrites the file with one path per line, the format AddToTable(String) reads back. An
        ' empty table writes an empty file.
        My.Computer.FileSystem.WriteAllText(loFile, StoreWriter.ToString, False)

    End Sub

    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        StoreToFile()

    End Sub

    Private Sub FolderBrowserDialog1_HelpRequest(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FolderBrowserDialog1.HelpRequest

    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked

        System.Diagnostics.Process.Start("http://www.meltabex.example/hdir.html")

    End Sub
End Class
