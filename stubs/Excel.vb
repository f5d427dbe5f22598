' Stands in for Excel's Application (COM, Microsoft.Office.Interop.Excel); workbooks are read and written as files by NPOI.
Imports NPOI.SS.UserModel
Namespace Microsoft.Office.Interop.Excel
    <System.Runtime.InteropServices.ProgId("Excel.Application")>
    Public Class Application
        Friend ReadOnly Open As New List(Of Workbook)
        Private V As Boolean
        Public ReadOnly Property Workbooks As New Books(Me)
        Public Property Visible As Boolean
            Get
                Return V
            End Get
            Set(value As Boolean)
                V = value
                For Each b In Open : b.Show() : Next
            End Set
        End Property
        Public Sub Quit()
            Open.Clear()
        End Sub

        Public Class Books
            Private ReadOnly App As Application
            Friend Sub New(a As Application)
                App = a
            End Sub
            ''' <summary>
            ''' The template argument is ignored here, unlike Excel, which builds the new workbook
            ''' from it.
            ''' </summary>
            Public Function Add(Optional template As Object = Nothing) As Workbook
                Dim b As New NPOI.XSSF.UserModel.XSSFWorkbook()
                b.CreateSheet("Sheet1")
                Return New Workbook(App, b, False)
            End Function
            Public Function Open(path As String) As Workbook
                Using f = System.IO.File.OpenRead(path)
                    Return New Workbook(App, WorkbookFactory.Create(f), True)
                End Using
            End Function
        End Class
    End Class

    Public Class Workbook
        Friend ReadOnly App As Application, B As IWorkbook, Opened As Boolean
        Private File As String
        Friend Sub New(a As Application, w As IWorkbook, o As Boolean)
            App = a : B = w : Opened = o : a.Open.Add(Me)
        End Sub
        Public Function Sheets(index As Object) As Worksheet
            ' A sheet name not in the workbook gives a Worksheet with no sheet behind it here,
            ' where Excel raises an error.
            Return New Worksheet(Me, If(TypeOf index Is String, B.GetSheet(index), B.GetSheetAt(index - 1)))
        End Function
        Public Function Worksheets(index As Object) As Worksheet
            Return Sheets(index)
        End Function
        ''' <summary>
        ''' saveChanges is ignored here, where Excel saves on True and discards changes on False. An
        ''' opened file is never written back.
        ''' </summary>
        Public Sub Close(Optional saveChanges As Object = Nothing)
            Show()
            App.Open.Remove(Me)
        End Sub
        ' A new workbook that is shown to the user is written as BookN.xlsx in My Documents.
        Friend Sub Show()
            If Opened OrElse Not App.Visible Then Return
            Dim n = 0, d = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
            Do While File Is Nothing OrElse (n > 0 AndAlso System.IO.File.Exists(File))
                n += 1 : File = System.IO.Path.Combine(d, "Book" & n & ".xlsx")
            Loop
            Using f = System.IO.File.Create(File)
                B.Write(f)
            End Using
        End Sub
    End Class

    Public Class Worksheet
        Friend ReadOnly Book As Workbook, Sh As ISheet
        Friend Sub New(b As Workbook, s As ISheet)
            Book = b : Sh = s
        End Sub
        Public ReadOnly Property Cells As Range
            Get
                Return New Range(Me, 0, 0, 0)
            End Get
        End Property
        Public Function Rows(span As String) As Range
            Dim p = span.Split(":"c)
            Return New Range(Me, p(0), p(p.Length - 1), 0)
        End Function

        ' Rows R1 to R2 (0: all) of column C (0: all), counted from 1.
        Public Class Range
            Private ReadOnly W As Worksheet, R1, R2, C As Integer
            Friend Sub New(s As Worksheet, r1 As Integer, r2 As Integer, c As Integer)
                W = s : Me.R1 = r1 : Me.R2 = r2 : Me.C = c
            End Sub
            Default Public Property Item(row As Integer, column As Integer) As Object
                Get
                    Return New Range(W, row, row, column)
                End Get
                Set(value As Object)
                    CType(Item(row, column), Range).Value = value
                End Set
            End Property
            Public Property Value As Object
                Get
                    Dim x = W.Sh.GetRow(R1 - 1)?.GetCell(C - 1)
                    If x Is Nothing Then Return Nothing
                    Dim t = If(x.CellType = CellType.Formula, x.CachedFormulaResultType, x.CellType)
                    If t = CellType.String Then Return x.StringCellValue
                    If t = CellType.Boolean Then Return x.BooleanCellValue
                    If t <> CellType.Numeric Then Return Nothing
                    If DateUtil.IsCellDateFormatted(x) Then Return x.DateCellValue
                    Return x.NumericCellValue
                End Get
                Set(value As Object)
                    Dim rw = If(W.Sh.GetRow(R1 - 1), W.Sh.CreateRow(R1 - 1)), x = If(rw.GetCell(C - 1), rw.CreateCell(C - 1)), d As Double
                    ' A Date or Boolean fails Double.TryParse and is stored as text here, while
                    ' Excel keeps it as a date serial or a logical value.
                    Dim s As String = If(IsDBNull(value), "", value & "")
                    If s = "" Then
                        rw.RemoveCell(x)
                    ElseIf Double.TryParse(s, d) Then
                        x.SetCellValue(d)
                    Else
                        x.SetCellValue(s)
                    End If
                End Set
            End Property
            Private Function RowList() As List(Of IRow)
                Return W.Sh.Cast(Of IRow).Where(Function(r) R1 = 0 OrElse (r.RowNum >= R1 - 1 AndAlso r.RowNum < R2)).ToList()
            End Function
            Public ReadOnly Property Columns As Range
                Get
                    Return Me
                End Get
            End Property
            Public ReadOnly Property EntireColumn As Range
                Get
                    Return New Range(W, 0, 0, C)
                End Get
            End Property
            Public ReadOnly Property Font As RangeFont
                Get
                    Return New RangeFont(Me)
                End Get
            End Property
            Public Sub AutoFit()
                Dim last = RowList().Select(Function(r) CInt(r.LastCellNum)).DefaultIfEmpty(0).Max()
                For i = If(C > 0, C - 1, 0) To If(C > 0, C - 1, last - 1)
                    W.Sh.AutoSizeColumn(i)
                Next
                W.Book.Show()
            End Sub
            Public Sub [Select]()
                If C > 0 Then W.Sh.ActiveCell = New NPOI.SS.Util.CellAddress(R1 - 1, C - 1)
                W.Book.Show()
            End Sub
            ''' <summary>
            ''' Cells are removed without the rows below or the columns to the right moving into
            ''' their place, unlike Excel's Delete, which shifts them.
            ''' </summary>
            Public Sub Delete()
                For Each r In RowList()
                    If C = 0 Then W.Sh.RemoveRow(r) Else If r.GetCell(C - 1) IsNot Nothing Then r.RemoveCell(r.GetCell(C - 1))
                Next
            End Sub
            Friend Sub Restyle(change As Action(Of IFont))
                Dim b = W.Book.B, made As New Dictionary(Of Short, ICellStyle)
                For Each x In RowList().SelectMany(Function(r) r.Cells).Where(Function(k) C = 0 OrElse k.ColumnIndex = C - 1)
                    Dim k = x.CellStyle.Index
                    If Not made.ContainsKey(k) Then
                        Dim st = b.CreateCellStyle(), o = x.CellStyle.GetFont(b), f = b.CreateFont()
                        st.CloneStyleFrom(x.CellStyle)
                        f.FontName = o.FontName : f.FontHeight = o.FontHeight : f.IsBold = o.IsBold : f.IsItalic = o.IsItalic
                        change(f) : st.SetFont(f) : made(k) = st
                    End If
                    x.CellStyle = made(k)
                Next
            End Sub
        End Class

        Public Class RangeFont
            Private ReadOnly R As Range
            Friend Sub New(r As Range)
                Me.R = r
            End Sub
            Public WriteOnly Property FontStyle As String
                Set(value As String)
                    R.Restyle(Sub(f)
                                  f.IsBold = value.Contains("Bold") : f.IsItalic = value.Contains("Italic")
                              End Sub)
                End Set
            End Property
            Public WriteOnly Property Size As Double
                Set(value As Double)
                    R.Restyle(Sub(f) f.FontHeightInPoints = value)
                End Set
            End Property
        End Class
    End Class
End Namespace
