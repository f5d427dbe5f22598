' Shows a milk rate chart in a grid, with one row per fat value and one column per SNF value, for
' the milk type chosen in cboMilkType. Index 0 of that list stands for Buffalo and any other index
' for Cow. FillGridMilkType reads the ranges from the Options table, then calls CreateGrid to
' build the SNF columns and RowGrid to build the fat rows and fill in rates from MilkRates.
' cmdSave writes the grid back to the database. The Excel export and import use the same layout:
' headers in sheet row 1, fat values in sheet column 1, and rates starting at cell (2, 2).
Imports Microsoft.Office.Interop.Excel
Public Class frmMilkRates

    ''' <summary>
    ''' Shared DBNull instance; it is compared with Is to turn empty database fields into 0 before
    ''' formatting.
    ''' </summary>
    Dim NULL As DBNull = DBNull.Value

    Private Sub frmMilkRates_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        If e.KeyCode = Keys.Escape Then

            ' Escape first closes the import panel if it is open, and closes the form only on the
            ' next press.
            If fraImport.Visible Then

                fraImport.Visible = False

            Else
                Me.Close()
            End If

        End If

    End Sub

    Private Sub frmMilkRates_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Top = 0
        Me.Left = 0

        ' The index must be set before FillGridMilkType runs, because that method uses
        ' SelectedIndex to choose between the Buffalo and Cow ranges.
        cboMilkType.SelectedIndex = 0
        If GetLanguageName <> "English" Then
            GetlblUnicode()
        End If
        FillGridMilkType()
    End Sub

    ''' <summary>
    ''' Builds the SNF columns. Column 0 is left for the fat values, and each later column is named
    ''' with its SNF value. Example: Minval 3.00, MaxVal 4.00, Inter 0.25 gives Rcnt 5, so there are
    ''' 6 columns, and columns 1 to 5 are named 3.00 through 4.00.
    ''' </summary>
    Public Sub CreateGrid(ByRef Minval As Decimal, ByRef MaxVal As Decimal, ByRef Inter As Decimal)
        Dim Rcnt As Integer = 1, VarFR As Decimal = Minval, i As Integer

        ' A zero interval would make the division below fail, so the grid is left unchanged.
        If Inter = 0 Then Exit Sub

        ' Counts how many steps fit in the range, including both ends. The loop stops once VarFR
        ' reaches MaxVal.
        For i = 2 To (Convert.ToInt32(MaxVal / Inter))
            If VarFR >= MaxVal Then Exit For
            VarFR = VarFR + Inter
            Rcnt = Rcnt + 1
        Next

        With Grid
            .CurrentCell = Nothing
            .Columns.Clear()
            .ColumnCount = Rcnt + 1
            .Columns(1).Name = Minval
            Grid.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            Grid.AlternatingRowsDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            VarFR = Minval
            For i = 2 To Rcnt + 1
                VarFR = VarFR + Inter
                If VarFR > MaxVal Then Exit For
                .Columns(i).Name = VarFR
                .Columns(i).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            Next
        End With
        ' Adds a placeholder row; RowGrid clears it when it builds the real rows.
        Grid.Rows.Add()
    End Sub

    ''' <summary>
    ''' Builds one row per fat value from Minval to MaxVal and puts each value in cell 0. It then
    ''' looks up every fat × SNF pair in MilkRates. It depends on CreateGrid having already named
    ''' the columns, because the column names are the SNF values used in the query.
    ''' </summary>
    Public Sub RowGrid(ByRef Minval As Decimal, ByRef MaxVal As Decimal, ByRef Inter As Decimal)
        Dim Rcnt As Integer = 1, VarFR As Decimal = Minval, i As Integer
        Dim rst As DAO.Recordset
        For i = 2 To (Convert.ToInt32(MaxVal / Inter))
            If VarFR >= MaxVal Then Exit For
            VarFR = VarFR + Inter
            Rcnt = Rcnt + 1
        Next

        With Grid
            .Rows.Clear()
            For i = 0 To Rcnt + 1

                .Rows.Add()
                If i = 0 Then
                    .Rows(i).Cells(0).Value = Minval
                    VarFR = Minval
                Else
                    VarFR = VarFR + Inter
                    ' The row just added went past MaxVal, so it is removed. Example: fat 3.0 to
                    ' 4.0 in steps of 0.5 keeps 3.0, 3.5 and 4.0, and drops the fourth row (4.5).
                    If VarFR > MaxVal Then
                        .Rows.RemoveAt(i)
                        Exit For
                    End If
                    .Rows(i).Cells(0).Value = VarFR
                End If
            Next
            .CancelEdit()
        End With

        Dim Row As Integer, Col As Integer
        For Row = 0 To Grid.Rows.Count - 1

            For Col = 1 To Grid.Columns.Count - 1

                If cboMilkType.SelectedIndex = 0 Then
                    ' Fat and SNF are formatted to two decimals, so they match the values in the
                    ' table built by cmdSave.
                    rst = cnDao.OpenRecordset("Select * From MilkRates Where Fat =" & Format(Val(Grid.Rows(Row).Cells(0).Value), "0.00") & " And SNF=" & Format(Val(Grid.Columns(Col).Name), "0.00") & " And MilkType ='Buffalo'")
                Else
                    rst = cnDao.OpenRecordset("Select * From MilkRates Where Fat =" & Format(Val(Grid.Rows(Row).Cells(0).Value), "0.00") & " And SNF=" & Format(Val(Grid.Columns(Col).Name), "0.00") & " And MilkType ='Cow'")

                End If

                ' If no record is found, the cell stays empty. A record with a null rate shows as
                ' 0.00.
                If Not rst.EOF Then
                    Grid.Rows(Row).Cells(Col).Value = Format(IIf(rst.Fields("MilkRate").Value Is NULL, 0, rst.Fields("MilkRate").Value), "0.00")
                End If
                rst.Close()
            Next
        Next

    End Sub

    Private Sub cboMilkType_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMilkType.SelectionChangeCommitted
        FillGridMilkType()

    End Sub
    ''' <summary>
    ''' The grid is reloaded on every key release in the combo, as well as on a committed selection.
    ''' </summary>
    Private Sub cboMilkType_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboMilkType.KeyUp
        FillGridMilkType()
    End Sub

    ''' <summary>
    ''' Each record in Options rebuilds the whole grid, so if there are several records, the last
    ''' one decides the layout. Any error is shown in a message box and the grid is left as it was.
    ''' </summary>
    Public Function FillGridMilkType()
        On Error GoTo PROC_ERR
        Dim Rst As DAO.Recordset

        Dim SNFMin As Decimal, SNFMax As Decimal, SNFInt As Decimal

        Dim FATMin As Decimal, FATMax As Decimal, FATInt As Decimal

        If cboMilkType.SelectedIndex = 0 Then

            Rst = cnDao.OpenRecordset("Select * From [Options]")

            Do While Rst.EOF = False

                Me.CreateGrid(Format(IIf(Rst.Fields("BSNFMin").Value Is NULL, 0, Rst.Fields("BSNFMin").Value), "0.00"), Format(IIf(Rst.Fields("BSNFMax").Value Is NULL, 0, Rst.Fields("BSNFMax").Value), "0.00"), Format(IIf(Rst.Fields("BSNFInterval").Value Is NULL, 0, Rst.Fields("BSNFInterval").Value), "0.00"))

                Me.RowGrid(Format(IIf(Rst.Fields("BFatMin").Value Is NULL, 0, Rst.Fields("BFatMin").Value), "0.00"), Format(IIf(Rst.Fields("BFatMax").Value Is NULL, 0, Rst.Fields("BFatMax").Value), "0.00"), Format(IIf(Rst.Fields("BFatInterval").Value Is NULL, 0, Rst.Fields("BFatInterval").Value), "0.00"))

                Rst.MoveNext()
            Loop
            Rst.Close()
        Else
            ' The Cow branch formats the fields without the DBNull check that the Buffalo branch
            ' uses.
            Rst = cnDao.OpenRecordset("Select * From [Options]")

            Do While Rst.EOF = False
                Me.CreateGrid(Format(Rst.Fields("CSnfMin").Value, "0.00"), Format(Rst.Fields("CSnfMax").Value, "0.00"), Format(Rst.Fields("CSnfInterval").Value, "0.00"))

                Me.RowGrid(Format(Rst.Fields("CFatMin").Value, "0.00"), Format(Rst.Fields("CFatMax").Value, "0.00"), Format(Rst.Fields("CFatInterval").Value, "0.00"))

                Rst.MoveNext()
            Loop

            Rst.Close()
        End If

PROC_EXIT:
        Exit Function

PROC_ERR:
        MsgBox("Error " & Err.Number & vbCr & " " & Err.Description, MsgBoxStyle.Information, "")
        GoTo PROC_EXIT

    End Function


    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click

        Me.Close()

    End Sub

    Private Sub cboMilkType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboMilkType.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Replaces all rates for the selected milk type. Existing rows are deleted first, then one
    ''' record is added for each data cell, with fat from cell 0 and SNF from the column name. Val
    ''' turns an empty cell into 0, so every cell position is saved.
    ''' </summary>
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Dim Rst As DAO.Recordset, Row As Integer, Col As Integer

        If cboMilkType.SelectedIndex = 0 Then
            cnDao.Execute("Delete * From MilkRates Where MilkType='Buffalo'")
        Else
            cnDao.Execute("Delete * From MilkRates Where MilkType='Cow'")
        End If

        Rst = cnDao.OpenRecordset("Select * From MilkRates Order By MilkType,Fat")

        For Row = 0 To Grid.Rows.Count - 1
            For Col = 1 To Grid.Columns.Count - 1
                Rst.AddNew()

                If cboMilkType.SelectedIndex = 0 Then
                    Rst.Fields("MilkType").Value = "Buffalo"
                Else
                    Rst.Fields("MilkType").Value = "Cow"
                End If

                Rst.Fields("Fat").Value = Val(Grid.Rows(Row).Cells(0).Value)
                Rst.Fields("SNF").Value = Val(Grid.Columns(Col).Name)
                Rst.Fields("MilkRate").Value = Val(Grid.Rows(Row).Cells(Col).Value)
                ' Each new record is committed as soon as it is added, so rows written before an
                ' error stay in the table.
                Rst.Update(, False)

            Next
        Next
        Rst.Close()
        MsgBox("Rate List SuccessFully Updated")
    End Sub

    ''' <summary>
    ''' Shows or hides the import panel.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdImport.Click

        If fraImport.Visible = False Then
            fraImport.Visible = True
        Else
            fraImport.Visible = False
        End If


    End Sub


    Private Sub lblClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblClose.Click
        fraImport.Visible = False
    End Sub

    Private Sub cmdSelectExcelFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSelectExcelFile.Click
        OpenFileDialog1.FileName = String.Empty
        ' Only .xls and .xlsx files are offered. If the dialog is cancelled, FileName stays empty
        ' and txtPath keeps its old value.
        OpenFileDialog1.Filter = "Excel files |*.xls;*.xlsx"
        OpenFileDialog1.ShowDialog()


        If OpenFileDialog1.FileName <> "" Then txtPath.Text = OpenFileDialog1.FileName
    End Sub
    ''' <summary>
    ''' Reads rates from the first worksheet of the chosen workbook into the existing grid shape.
    ''' Sheet row r and column c go to grid row r − 2 and cell c − 1. Only the current grid's rows
    ''' and columns are read, so the range settings must match the sheet's layout before importing.
    ''' </summary>
    Private Sub cmdImportData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdImportData.Click
        Dim xlObj As Object = Nothing, xlApp As Object = Nothing
        Try

            Dim xlSheet As Object
            xlApp = CreateObject("Excel.Application")

            xlObj = xlApp.Workbooks.Open(txtPath.Text)

            xlSheet = xlObj.worksheets(1)


            Dim DT As New System.Data.DataTable

            DT.TableName = "Sheet1"

            ' The loop stops after sheet row RowCount + 1. Example: with 3 grid rows, sheet rows 2
            ' to 4 are read.
            Dim MaxRow As Integer = Grid.RowCount + 1

            With xlSheet
                Dim CntRw As Integer = 2

                Dim Row = 1
                Dim col As Integer
                Do
                    For col = 2 To Grid.ColumnCount
                        ' Column 1 of the sheet, which holds the fat values, is skipped. Grid cell
                        ' 0 keeps the fat values already set from Options.
                        Grid.Rows(Row - 1).Cells(col - 1).Value = Format(.Cells(CntRw, col).Value, "0.00")
                    Next col


                    CntRw = CntRw + 1
                    Row = Row + 1

                Loop Until Val(MaxRow) < CntRw
            End With


            xlObj.Close(False)
            xlApp.Quit()

            xlSheet = Nothing
            xlObj = Nothing
            xlApp = Nothing
            MsgBox("Records sucessfully fetched")
            Me.fraImport.Visible = False
        Catch ex As Exception
            ' On failure the workbook is closed without saving and Excel is shut down, so no Excel
            ' process is left running.
            If Not xlObj Is Nothing Then xlObj.Close(False)
            If Not xlApp Is Nothing Then xlApp.Quit()
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Replaces the header and milk-type label texts with the translations for the current
    ''' language. It returns "End" on success and "Catch" on failure; FillGridMilkType and the load
    ''' handler ignore this value.
    ''' </summary>
    Private Function GetlblUnicode()
        Try

            Dim Rst As DAO.Recordset
            Rst = cnDaoLanguage.OpenRecordset("Select * From LanguagePack " &
                                                    "Where  LanguageName='" & Replace(GetLanguageName, "'", "''") & "'")
            Do While Rst.EOF = False

                If Rst.Fields("LabelText").Value = "Milk Rate List" Then lblHeader.Text = Rst.Fields("LanguageText").Value

                If Rst.Fields("LabelText").Value = "Milk Type" Then lblMilkType.Text = Rst.Fields("LanguageText").Value
                Rst.MoveNext()
            Loop
            Rst.Close()
        Catch ex As Exception
            GetlblUnicode = "Catch"
            GoTo PROC_EXIT
        End Try
        GetlblUnicode = "End"
PROC_EXIT:

    End Function

    ''' <summary>
    ''' Copies the grid into a new, visible Excel workbook: column headers go in row 1, and grid row
    ''' i goes in sheet row i + 2. cmdImportData reads back this same layout.
    ''' </summary>
    Private Sub cmdExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExport.Click
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        Dim ExcelApp As New Microsoft.Office.Interop.Excel.Application
        Dim ExcelWbk As Workbook

        Dim ExcelWsht As Worksheet

        Try

            ExcelWbk = ExcelApp.Workbooks.Add
            ExcelWsht = ExcelWbk.Worksheets(1)

            ExcelApp.Visible = True

            Dim iRow As Int16, iCol As Int16
            Dim RowCount As Int16 = Grid.RowCount - 1
            Dim ColCount As Int16 = Grid.Columns.Count - 1


            With ExcelWsht


                .Cells.Select()
                ' Clears the new sheet's cells before writing.
                .Cells.Delete()


                For iCol = 0 To ColCount
                    .Cells(1, iCol + 1).Value = Grid.Columns(iCol).HeaderText
                Next


                For iRow = 0 To RowCount
                    For iCol = 0 To ColCount

                        .Cells(iRow + 2, iCol + 1).value = Grid.Rows(iRow).Cells(iCol).Value

                    Next
                Next

                .Rows("1:1").Font.FontStyle = "Bold"
                .Rows("1:1").Font.Size = 10

                .Cells.Columns.AutoFit()
                .Cells.Select()
                .Cells.EntireColumn.AutoFit()
                .Cells(1, 1).Select()
            End With

        Catch ex As Exception
            MsgBox("Export Excel Error " & ex.Message)
        Finally
            ' The cursor is reset in Finally, so it goes back to normal even if the export fails.
            ' Excel stays open for the user.
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            ExcelApp = Nothing
        End Try


    End Sub
End Class
