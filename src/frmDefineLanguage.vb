''' <summary>
''' Form for defining a new interface language: a two-column grid pairs each default label text with
''' an editable translation. On load the grid is built and filled from DefaultStrings; export copies
''' the grid to a new Excel sheet, and import reads a sheet in the same layout back into the grid.
''' Save takes the next LanguageID, writes one LanguageMaster row plus one LanguagePack row per grid
''' row, closes the form and has frmSplash reload all languages.
''' </summary>
Public Class frmDefineLanguage

#Region "Data Grid Initialization"

    ''' <summary>
    ''' Column 0 holds the source text and is read-only; column 1 takes the translation, and both
    ''' share the width equally.
    ''' </summary>
    Private Sub InitializeGrid()
        With Grid
            .ColumnCount = 2
            .Columns(0).Name = "Already Written As"
            .Columns(0).FillWeight = 100
            .Columns(1).Name = "Write in Your Language"
            .Columns(1).FillWeight = 100
            .Columns(0).ReadOnly = True
            .Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            .Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        End With
    End Sub

#End Region

#Region "Form Load Event"

    Private Sub frmDefineLanguage_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Columns must exist before Lv1Load adds rows, because each Rows.Add value lands in column
        ' 0.
        Call InitializeGrid()
        Call Lv1Load()

    End Sub
#End Region

#Region "Load Default Strings"

    Private Sub Lv1Load()
        Dim Rs As DAO.Recordset
        Dim Lstr As String
        Rs = cnDaoLanguage.OpenRecordset("Select * From DefaultStrings  Order By LabelText")
        Grid.Rows.Clear()
        Do While Not Rs.EOF
            ' Appending "" turns a Null field into an empty string; Rows.Add returns the new row
            ' index.
            Lstr = Grid.Rows.Add(Rs.Fields("LabelText").Value & "")
            Rs.MoveNext()
        Loop
        Rs.Close()
    End Sub

#End Region

#Region "Generate Language ID"

    ''' <summary>
    ''' The result goes into txtLanguageID rather than a return value. A maximum of 4 gives 5; an
    ''' empty table returns Null, giving 0 + 1 = 1.
    ''' </summary>
    Private Function GetIda()
        Dim Rs As DAO.Recordset
        Dim NIda As System.DBNull
        NIda = DBNull.Value
        Rs = cnDaoLanguage.OpenRecordset("select Max(LanguageID)as a From [LanguageMaster]")
        If Not Rs.EOF Then
            txtLanguageID.Text = IIf(Rs.Fields(0).Value Is NIda, 0, Rs.Fields(0).Value) + 1
        End If
        Rs.Close()
    End Function

#End Region

#Region "Export Languages"

    Private Sub cmdExport_Click(sender As System.Object, e As System.EventArgs) Handles cmdExport.Click
        Dim g As Integer
        Dim l As Integer
        Dim Xs As Microsoft.Office.Interop.Excel.Application
        Dim xb As Microsoft.Office.Interop.Excel.Workbook
        Dim Xw As Microsoft.Office.Interop.Excel.Worksheet
        Dim misValue As Object = System.Reflection.Missing.Value
        Xs = New Microsoft.Office.Interop.Excel.Application
        xb = Xs.Workbooks.Add(misValue)
        Xw = xb.Sheets("sheet1")
        With Xw
            ' Row 1 is the header and data starts at row 2, the same layout the import reads.
            .Cells(1, 1) = "Already Written as"
            .Cells(1, 2) = "Write in your language as"
            l = 2
            ' Grid row g is written to sheet row g + 2.
            For g = 0 To Grid.Rows.Count - 1
                .Cells(l, 1) = Grid.Rows(g).Cells(0).Value
                .Cells(l, 2) = Grid.Rows(g).Cells(1).Value
                l = l + 1
            Next
        End With
        ' The workbook is only shown to the user, not saved.
        Xs.Visible = True
    End Sub

#End Region

#Region "Save Language"

    Private Sub cmdSave_Click(sender As System.Object, e As System.EventArgs) Handles cmdSave.Click
        Dim Rs As DAO.Recordset
        Dim g As Integer
        ' An empty name stops the save before anything is written.
        If txtTitle.Text = "" Then
            MsgBox("Enter Language Name", MsgBoxStyle.Information)
            Exit Sub
        End If
        ' The ID is worked out again at save time, replacing any value in the box.
        GetIda()

        Rs = cnDaoLanguage.OpenRecordset("Select * From LanguageMaster Order By LanguageID")
        Rs.AddNew()
        Rs.Fields("LanguageID").Value = Val(txtLanguageID.Text)
        Rs.Fields("LanguageName").Value = txtTitle.Text
        Rs.Update()
        Rs.Close()


        ' Each LanguagePack row repeats the language ID and name; empty cells are stored as "".
        Rs = cnDaoLanguage.OpenRecordset("Select * From LanguagePack Order By LanguageID")
        For g = 0 To Grid.Rows.Count - 1
            Rs.AddNew()
            Rs.Fields("LanguageID").Value = Val(txtLanguageID.Text)
            Rs.Fields("LanguageName").Value = txtTitle.Text
            Rs.Fields("LabelText").Value = Grid.Rows(g).Cells(0).Value & ""
            Rs.Fields("LanguageText").Value = Grid.Rows(g).Cells(1).Value & ""
            Rs.Update()
        Next

        Rs.Close()
        MsgBox("New Language has been Saved", MsgBoxStyle.Information)
        ' The form closes first, then the language list is reloaded so the new language becomes
        ' available.
        Me.Close()
        Call frmSplash.GetLoadAllLanguage()
    End Sub

#End Region

#Region "Import Languages"

    Private Sub cmdImport_Click(sender As System.Object, e As System.EventArgs) Handles cmdImport.Click

        ' Clearing the name first means a cancelled dialog leaves it empty, and the check below
        ' treats that as no choice.
        OpenFileDialog1.FileName = String.Empty
        OpenFileDialog1.Filter = "Excel files |*.xls;*.xlsx"
        OpenFileDialog1.ShowDialog()
        If OpenFileDialog1.FileName = "" Then
        Else
            txtPath.Text = OpenFileDialog1.FileName
            Call GetImportData()
        End If
    End Sub

    Function GetImportData()
        Dim xlApp As Object = Nothing
        Dim xlWorkBooks As Object = Nothing
        Dim gridCleared As Boolean = False
        Try
            Dim xlWorkSheet As Object
            Dim dt As System.Data.DataTable
            Dim row As Integer
            Dim stval As String

            xlApp = CreateObject("Excel.Application")
            xlWorkBooks = xlApp.Workbooks.Open(txtPath.Text)
            xlWorkSheet = xlWorkBooks.worksheets(1)

            dt = New System.Data.DataTable
            dt.TableName = "Sheet1"
            Dim g As Integer = Me.Grid.RowCount + 1
            Me.Grid.Rows.Clear()
            ' Tells the error handler the grid has been emptied and must be refilled.
            gridCleared = True
            With xlWorkSheet
                row = 2
                ' Row 1 is skipped as the header, and reading stops at the first row whose column
                ' A is empty.
                Do While xlWorkSheet.Cells(row, 1).Value <> ""
                    stval = Grid.Rows.Add(xlWorkSheet.Cells(row, 1).Value.ToString())
                    ' The index returned by Rows.Add is used to put column B into the same row's
                    ' translation cell.
                    Me.Grid.Rows(stval).Cells(1).Value = xlWorkSheet.Cells(row, 2).Value & ""
                    row = row + 1
                Loop
            End With
            xlWorkBooks.Close(False)
            xlApp.Quit()
            xlWorkSheet = Nothing
            xlWorkBooks = Nothing
            xlApp = Nothing
            MsgBox("Records sucessfully fetched")

        Catch ex As Exception
            ' On failure the workbook closes without saving and Excel quits.
            MsgBox(Err.Description, MsgBoxStyle.Critical)
            Try
                If xlWorkBooks IsNot Nothing Then xlWorkBooks.Close(False)
            Catch
            End Try
            If xlApp IsNot Nothing Then xlApp.Quit()
            ' Refills the default strings so the grid is not left empty after a failed import.
            If gridCleared Then Call Lv1Load()
        End Try
    End Function

#End Region

End Class
