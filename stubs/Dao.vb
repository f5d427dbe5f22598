' Stand-in for Access's DAO data engine: each .mdb/.accdb is an SQLite file at that path (Mono.Data.Sqlite);
' the Access SQL the program sends is translated for SQLite. Dates are kept as text 'yyyy-MM-dd HH:mm:ss'.
Imports System.Globalization
Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite
Imports Microsoft.VisualBasic.CompilerServices

Namespace Microsoft.Office.Interop.Access.Dao

    Public Class DBEngine
        Public Function OpenDatabase(ByVal Name As String) As Database
            Return New Database(Name)
        End Function
    End Class

    Public Class Database
        Friend Conn As SqliteConnection
        Private Types As New Dictionary(Of String, Dictionary(Of String, String))(StringComparer.OrdinalIgnoreCase)

        ' Registered once: each registration is bound again on every connection opened after it.
        Shared Sub New()
            SqliteFunction.RegisterFunction(GetType(ValFunction))
        End Sub

        Friend Sub New(ByVal Name As String)
            Name = Name.Replace("\", "/")
            If Not File.Exists(Name) Then Throw New FileNotFoundException("Could not find file '" & Name & "'.", Name)
            Conn = New SqliteConnection("Data Source=" & Name & ";Version=3")
            Conn.Open()
            Using cmd = New SqliteCommand("PRAGMA busy_timeout=30000", Conn) : cmd.ExecuteNonQuery() : End Using
        End Sub

        ''' <summary>
        ''' Type, Options and LockEdit are ignored, so a snapshot or read-only request still yields
        ''' an editable recordset when the SQL is a plain SELECT * FROM one table. A bare table
        ''' name, which DAO opens as a table-type recordset, is sent to SQLite as a statement.
        ''' </summary>
        Public Function OpenRecordset(ByVal Name As String, Optional ByVal Type As Object = Nothing, Optional ByVal Options As Object = Nothing, Optional ByVal LockEdit As Object = Nothing) As Recordset
            Return New Recordset(Me, JetSql.Translate(Name), Nothing)
        End Function

        ''' <summary>
        ''' Options is ignored; DAO reads flags such as dbFailOnError from it.
        ''' </summary>
        Public Sub Execute(ByVal Query As String, Optional ByVal Options As Object = Nothing)
            Run(JetSql.Translate(Query), Nothing)
        End Sub

        ''' <summary>
        ''' Name is ignored and the QueryDef is never saved in the database, whereas DAO stores a
        ''' QueryDef with a non-empty name in QueryDefs.
        ''' </summary>
        Public Function CreateQueryDef(ByVal Name As String, ByVal SQLText As String) As QueryDef
            Return New QueryDef(Me, SQLText)
        End Function

        Public Sub Close()
            Conn.Close()
        End Sub

        Friend Function Command(ByVal Sql As JetSql, ByVal Values As Parameters) As SqliteCommand
            Dim cmd As New SqliteCommand(Sql.Text, Conn)
            For Each p In Sql.Names
                cmd.Parameters.AddWithValue("@" & p, ToDb(Values(p).Value, ""))
            Next
            Return cmd
        End Function

        Friend Sub Run(ByVal Sql As JetSql, ByVal Values As Parameters)
            Using cmd = Command(Sql, Values) : cmd.ExecuteNonQuery() : End Using
        End Sub

        ' Declared column types of a table, by column name.
        Friend Function ColumnTypes(ByVal Table As String) As Dictionary(Of String, String)
            If Not Types.ContainsKey(Table) Then
                Dim t As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
                Using cmd = New SqliteCommand("PRAGMA table_info([" & Table & "])", Conn), r = cmd.ExecuteReader()
                    While r.Read() : t(r.GetString(1)) = r.GetString(2).ToUpperInvariant() : End While
                End Using
                Types(Table) = t
            End If
            Return Types(Table)
        End Function

        ' A value as Access would store it in a column of the declared type.
        Friend Shared Function ToDb(ByVal v As Object, ByVal Type As String) As Object
            If TypeOf v Is Field Then v = DirectCast(v, Field).Value
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return DBNull.Value
            If Type.Contains("DATE") Then
                If TypeOf v Is String AndAlso Trim(v) = "" Then Throw New InvalidCastException("Data type conversion error.")
                Return CDate(v).ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
            ElseIf Type.Contains("INT") OrElse Type.Contains("DOUB") OrElse Type.Contains("REAL") OrElse Type.Contains("NUM") Then
                If TypeOf v Is String Then
                    If Trim(v) = "" Then Throw New InvalidCastException("Data type conversion error.")
                    Return CDbl(v)
                End If
                If TypeOf v Is Boolean Then Return If(v, -1, 0)
                If TypeOf v Is Date Then Return CDate(v).ToOADate()
                Return v
            ElseIf TypeOf v Is Date Then
                Return If(Type = "", CDate(v).ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture), CStr(v))
            ElseIf Type <> "" AndAlso Not TypeOf v Is String Then
                Return CStr(v)
            End If
            Return v
        End Function

        ' A value read back as Access gives it: dates as Date, Long as Integer where it fits.
        Friend Shared Function FromDb(ByVal v As Object) As Object
            If TypeOf v Is Long AndAlso v >= Integer.MinValue AndAlso v <= Integer.MaxValue Then Return CInt(v)
            ' Any text in exactly this shape becomes a Date, even from a Text column, where DAO
            ' would return the string.
            If TypeOf v Is String AndAlso Regex.IsMatch(v, "^\d{4}-\d\d-\d\d \d\d:\d\d:\d\d$") Then
                Return Date.ParseExact(v, "yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
            End If
            Return v
        End Function
    End Class

    <SqliteFunction(Name:="Val", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Public Class ValFunction
        Inherits SqliteFunction
        Public Overrides Function Invoke(ByVal args() As Object) As Object
            If args(0) Is Nothing OrElse TypeOf args(0) Is DBNull Then Return DBNull.Value
            Return Conversion.Val(CStr(args(0)))
        End Function
    End Class

    ' Access SQL in SQLite's words, with the names of the PARAMETERS it declares.
    Friend Class JetSql
        Friend Text As String
        Friend Names As New List(Of String)
        Friend Table As String

        Friend Shared Function Translate(ByVal Sql As String) As JetSql
            Dim j As New JetSql
            Dim m = Regex.Match(Sql, "^\s*PARAMETERS\s+([^;]*);", RegexOptions.IgnoreCase)
            If m.Success Then
                For Each d In m.Groups(1).Value.Split(","c)
                    ' Only each declared name is kept; the declared type is dropped, so parameter
                    ' values are not converted to it as DAO does.
                    j.Names.Add(Trim(d).Split(" "c)(0).Trim("["c, "]"c))
                Next
                Sql = Sql.Substring(m.Length)
            End If
            Dim b As New StringBuilder, i = 0, limit = "", likeMode = False
            While i < Sql.Length
                Dim c = Sql(i)
                If c = "'"c OrElse c = """"c Then
                    Dim k = i + 1, s As New StringBuilder
                    While k < Sql.Length
                        If Sql(k) = c Then
                            If k + 1 < Sql.Length AndAlso Sql(k + 1) = c Then s.Append(c) : k += 2 : Continue While
                            Exit While
                        End If
                        s.Append(Sql(k)) : k += 1
                    End While
                    Dim lit = s.ToString()
                    ' Jet's * and ? become % and _, and SQLite's own wildcards are escaped; Jet's
                    ' # (digit) and [list] patterns pass through untranslated.
                    If likeMode Then lit = lit.Replace("\", "\\").Replace("%", "\%").Replace("_", "\_").Replace("*", "%").Replace("?", "_")
                    b.Append("'" & lit.Replace("'", "''") & "'")
                    i = k + 1
                    Continue While
                ElseIf c = "#"c Then
                    Dim k = Sql.IndexOf("#"c, i + 1)
                    b.Append(" '" & ParseDate(Sql.Substring(i + 1, k - i - 1)).ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture) & "' ")
                    i = k + 1
                ElseIf c = "&"c Then
                    ' SQLite's || yields Null when either side is Null, whereas Jet's & treats
                    ' Null as an empty string.
                    b.Append("||") : i += 1
                ElseIf c = "["c Then
                    Dim k = Sql.IndexOf("]"c, i)
                    Dim n = Sql.Substring(i + 1, k - i - 1)
                    b.Append(If(j.Names.Contains(n, StringComparer.OrdinalIgnoreCase), "@" & n, "[" & n & "]"))
                    i = k + 1
                ElseIf Char.IsLetter(c) OrElse c = "_"c Then
                    Dim k = i
                    While k < Sql.Length AndAlso (Char.IsLetterOrDigit(Sql(k)) OrElse Sql(k) = "_"c) : k += 1 : End While
                    Dim w = Sql.Substring(i, k - i)
                    i = k
                    If likeMode AndAlso Not j.Names.Contains(w, StringComparer.OrdinalIgnoreCase) Then
                        b.Append(" ESCAPE '\' ") : likeMode = False
                    End If
                    Select Case w.ToUpperInvariant()
                        Case "TRANSACTION" : b.Append("[Transaction]")
                        Case "NOW"
                            b.Append("datetime('now','localtime')")
                            Dim p = Regex.Match(Sql.Substring(i), "^\s*\(\s*\)")
                            If p.Success Then i += p.Length
                        Case "TOP"
                            ' TOP n becomes LIMIT n at the end, which drops the ties that Jet's
                            ' TOP keeps with an ORDER BY.
                            Dim p = Regex.Match(Sql.Substring(i), "^\s*(\d+)")
                            limit = " LIMIT " & p.Groups(1).Value : i += p.Length
                        Case "DELETE"
                            b.Append(w)
                            Dim p = Regex.Match(Sql.Substring(i), "^\s*\*")
                            If p.Success Then i += p.Length
                        Case "LIKE" : b.Append(w) : likeMode = True
                        Case "ISNULL" : b.Append("NULL IS ")
                        Case Else
                            If j.Names.Contains(w, StringComparer.OrdinalIgnoreCase) Then b.Append("@" & w) Else b.Append(w)
                    End Select
                    Continue While
                ElseIf likeMode AndAlso Not Char.IsWhiteSpace(c) Then
                    b.Append(" ESCAPE '\' ") : likeMode = False
                    Continue While
                Else
                    b.Append(c) : i += 1
                End If
            End While
            If likeMode Then b.Append(" ESCAPE '\'")
            j.Text = b.ToString().Trim().TrimEnd(";"c) & limit
            ' Only a plain SELECT * FROM one table without GROUP BY gets a hidden rowid column and
            ' a Table name, and only such recordsets accept AddNew or Edit. DAO can also update a
            ' single-table query that names its columns.
            Dim t = Regex.Match(j.Text, "^\s*SELECT\s+\*\s+FROM\s+\[?(\w+)\]?", RegexOptions.IgnoreCase)
            If t.Success AndAlso Not Regex.IsMatch(j.Text, "\bGROUP\s+BY\b", RegexOptions.IgnoreCase) Then
                j.Table = t.Groups(1).Value
                j.Text = "SELECT rowid AS [rowid ], " & j.Text.Substring(j.Text.IndexOf("*"c))
            End If
            Return j
        End Function

        Friend Shared Function ParseDate(ByVal s As String) As Date
            Dim d As Date
            s = Trim(s)
            ' A #...# literal is read in the current culture first, so #01/02/2024# on a day-first
            ' system becomes 1 February, whereas Jet always reads such literals month first.
            If Date.TryParse(s, CultureInfo.CurrentCulture, DateTimeStyles.None, d) Then Return d
            Return Date.Parse(s, CultureInfo.InvariantCulture)
        End Function
    End Class

    Public Class QueryDef
        Private Db As Database
        Private Sql As JetSql
        Private ReadOnly mParameters As New Parameters

        Friend Sub New(ByVal Db As Database, ByVal Text As String)
            Me.Db = Db
            Sql = JetSql.Translate(Text)
            For Each n In Sql.Names : mParameters.Add(n) : Next
        End Sub

        Public ReadOnly Property Parameters As Parameters
            Get
                Return mParameters
            End Get
        End Property

        Public Function OpenRecordset(Optional ByVal Type As Object = Nothing, Optional ByVal Options As Object = Nothing, Optional ByVal LockEdit As Object = Nothing) As Recordset
            Return New Recordset(Db, Sql, mParameters)
        End Function

        Public Sub Execute(Optional ByVal Options As Object = Nothing)
            Db.Run(Sql, mParameters)
        End Sub

        ''' <summary>
        ''' Empty, so the QueryDef can still be run after Close, unlike in DAO.
        ''' </summary>
        Public Sub Close()
        End Sub
    End Class

    Public Class Parameters
        Private List As New Dictionary(Of String, Parameter)(StringComparer.OrdinalIgnoreCase)

        Friend Sub Add(ByVal Name As String)
            List(Name) = New Parameter
        End Sub

        Default Public ReadOnly Property Item(ByVal Name As String) As Parameter
            Get
                If Not List.ContainsKey(Name) Then Throw New IndexOutOfRangeException("Item not found in this collection.")
                Return List(Name)
            End Get
        End Property
    End Class

    Public Class Parameter
        Public Property Value As Object
    End Class

    Public Class Recordset
        Private Db As Database
        Private Table As String
        Private Names As New List(Of String)
        Private Types As New List(Of String)
        Private Rows As New List(Of Object())
        Private Pos As Integer
        Private Buffer As Object()
        Private Changed As Boolean()
        Private Adding As Boolean
        Private ReadOnly mFields As Fields

        Friend Sub New(ByVal Db As Database, ByVal Sql As JetSql, ByVal Values As Parameters)
            Me.Db = Db
            Table = Sql.Table
            mFields = New Fields(Me)
            Using cmd = Db.Command(Sql, Values), r = cmd.ExecuteReader()
                For i = 0 To r.FieldCount - 1 : Names.Add(r.GetName(i)) : Types.Add(r.GetDataTypeName(i).ToUpperInvariant()) : Next
                While r.Read()
                    Dim row(r.FieldCount - 1) As Object
                    For i = 0 To r.FieldCount - 1 : row(i) = Database.FromDb(r.GetValue(i)) : Next
                    Rows.Add(row)
                End While
            End Using
        End Sub

        Public ReadOnly Property Fields As Fields
            Get
                Return mFields
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal Index As Object) As Field
            Get
                Return mFields(Index)
            End Get
        End Property

        Public ReadOnly Property EOF As Boolean
            Get
                Return Pos >= Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' All rows are fetched when the recordset opens, so this is the full count at once; DAO's
        ''' dynaset and snapshot count only the records visited until MoveLast.
        ''' </summary>
        Public ReadOnly Property RecordCount As Integer
            Get
                Return Rows.Count
            End Get
        End Property

        Public Sub MoveNext()
            If EOF Then Throw New InvalidOperationException("No current record.")
            Pos += 1
        End Sub

        Public Sub MoveFirst()
            If Rows.Count = 0 Then Throw New InvalidOperationException("No current record.")
            Pos = 0
        End Sub

        Public Sub MoveLast()
            If Rows.Count = 0 Then Throw New InvalidOperationException("No current record.")
            Pos = Rows.Count - 1
        End Sub

        Public Sub AddNew()
            Dim row(Names.Count - 1) As Object
            For i = 0 To row.Length - 1 : row(i) = DBNull.Value : Next
            Begin(row, True)
        End Sub

        Public Sub Edit()
            If EOF Then Throw New InvalidOperationException("No current record.")
            Begin(CType(Rows(Pos).Clone(), Object()), False)
        End Sub

        Private Sub Begin(ByVal Row As Object(), ByVal IsNew As Boolean)
            If Table Is Nothing Then Throw New InvalidOperationException("Cannot update. Database or object is read-only.")
            Buffer = Row : Adding = IsNew
            ReDim Changed(Names.Count - 1)
        End Sub

        Public Sub Update(Optional ByVal UpdateType As Object = Nothing, Optional ByVal Force As Object = Nothing)
            If Buffer Is Nothing Then Throw New InvalidOperationException("Update or CancelUpdate without AddNew or Edit.")
            Dim types = Db.ColumnTypes(Table)
            Dim cols As New List(Of String)
            Dim cmd As New SqliteCommand("", Db.Conn)
            For i = 0 To Names.Count - 1
                If Changed(i) Then
                    cols.Add(Names(i))
                    cmd.Parameters.AddWithValue("@p" & cols.Count, Database.ToDb(Buffer(i), If(types.ContainsKey(Names(i)), types(Names(i)), "TEXT")))
                End If
            Next
            If Adding Then
                ' The inserted row is not added to Rows, so moving through this recordset never
                ' reaches it, unlike a DAO dynaset, where new records join the end.
                cmd.CommandText = "INSERT INTO [" & Table & "] (" & String.Join(",", cols.Select(Function(n) "[" & n & "]")) & ") VALUES (" & String.Join(",", cols.Select(Function(n, k) "@p" & (k + 1))) & ")"
                If cols.Count = 0 Then cmd.CommandText = "INSERT INTO [" & Table & "] DEFAULT VALUES"
            ElseIf cols.Count > 0 Then
                cmd.CommandText = "UPDATE [" & Table & "] SET " & String.Join(",", cols.Select(Function(n, k) "[" & n & "]=@p" & (k + 1))) & " WHERE rowid=" & CLng(Buffer(0))
                Rows(Pos) = Buffer
            End If
            If cmd.CommandText <> "" Then cmd.ExecuteNonQuery()
            cmd.Dispose()
            Buffer = Nothing
        End Sub

        ''' <summary>
        ''' Only the rows are dropped; the recordset stays usable and reads as EOF, whereas DAO
        ''' raises an error on a closed object.
        ''' </summary>
        Public Sub Close()
            Rows.Clear()
        End Sub

        Friend Function IndexOf(ByVal Key As Object) As Integer
            If TypeOf Key Is String Then
                Dim i = Names.FindIndex(Function(n) String.Equals(n, Key, StringComparison.OrdinalIgnoreCase))
                If i < 0 OrElse (Table IsNot Nothing AndAlso i = 0) Then Throw New IndexOutOfRangeException("Item not found in this collection.")
                Return i
            End If
            Return CInt(Key) + If(Table Is Nothing, 0, 1)
        End Function

        Friend Function GetName(ByVal i As Integer) As String
            Return Names(i)
        End Function

        Friend ReadOnly Property FieldCount As Integer
            Get
                Return Names.Count - If(Table Is Nothing, 0, 1)
            End Get
        End Property

        ' DAO's type number: dbLong 4, dbDouble 7, dbDate 8, dbText 10.
        Friend Function FieldType(ByVal i As Integer) As Integer
            Dim t = Types(i)
            ' DAO also has codes such as dbBoolean 1, dbCurrency 5 and dbMemo 12, which never come
            ' back here; such columns report 4, 7 or 10 by their declared SQLite type.
            Return If(t.Contains("INT"), 4, If(t.Contains("DOUB") OrElse t.Contains("REAL"), 7, If(t.Contains("DATE"), 8, 10)))
        End Function

        Friend Function GetValue(ByVal i As Integer) As Object
            If Buffer IsNot Nothing Then Return Buffer(i)
            If EOF Then Throw New InvalidOperationException("No current record.")
            Return Rows(Pos)(i)
        End Function

        Friend Sub SetValue(ByVal i As Integer, ByVal v As Object)
            If Buffer Is Nothing Then Throw New InvalidOperationException("Update or CancelUpdate without AddNew or Edit.")
            If TypeOf v Is Field Then v = DirectCast(v, Field).Value
            Buffer(i) = If(v Is Nothing, DBNull.Value, v)
            Changed(i) = True
        End Sub
    End Class

    Public Class Fields
        Private Rs As Recordset

        Friend Sub New(ByVal Rs As Recordset)
            Me.Rs = Rs
        End Sub

        Default Public ReadOnly Property Item(ByVal Index As Object) As Field
            Get
                Return New Field(Rs, Rs.IndexOf(Index))
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return Rs.FieldCount
            End Get
        End Property
    End Class

    ' A field of the current record; used as a value, it acts as its value.
    Public Class Field
        Implements IConvertible, IFormattable
        Private Rs As Recordset
        Private Index As Integer

        Friend Sub New(ByVal Rs As Recordset, ByVal Index As Integer)
            Me.Rs = Rs
            Me.Index = Index
        End Sub

        Public ReadOnly Property Name As String
            Get
                Return Rs.GetName(Index)
            End Get
        End Property

        Public ReadOnly Property Type As Integer
            Get
                Return Rs.FieldType(Index)
            End Get
        End Property

        Public Property Value As Object
            Get
                Return Rs.GetValue(Index)
            End Get
            Set(ByVal v As Object)
                Rs.SetValue(Index, v)
            End Set
        End Property

        Public Overrides Function ToString() As String
            Return Value.ToString()
        End Function

        Public Overloads Function ToString(ByVal format As String, ByVal provider As IFormatProvider) As String Implements IFormattable.ToString
            Dim f = TryCast(Value, IFormattable)
            Return If(f Is Nothing, ToString(), f.ToString(format, provider))
        End Function

        Private Function Conv() As IConvertible
            Return DirectCast(Value, IConvertible)
        End Function

        Public Function GetTypeCode() As TypeCode Implements IConvertible.GetTypeCode
            Return Conv().GetTypeCode()
        End Function
        Public Function ToBoolean(p As IFormatProvider) As Boolean Implements IConvertible.ToBoolean
            Return Conversions.ToBoolean(Value)
        End Function
        Public Function ToChar(p As IFormatProvider) As Char Implements IConvertible.ToChar
            Return Conversions.ToChar(Value)
        End Function
        Public Function ToSByte(p As IFormatProvider) As SByte Implements IConvertible.ToSByte
            Return Conversions.ToSByte(Value)
        End Function
        Public Function ToByte(p As IFormatProvider) As Byte Implements IConvertible.ToByte
            Return Conversions.ToByte(Value)
        End Function
        Public Function ToInt16(p As IFormatProvider) As Short Implements IConvertible.ToInt16
            Return Conversions.ToShort(Value)
        End Function
        Public Function ToUInt16(p As IFormatProvider) As UShort Implements IConvertible.ToUInt16
            Return Conversions.ToUShort(Value)
        End Function
        Public Function ToInt32(p As IFormatProvider) As Integer Implements IConvertible.ToInt32
            Return Conversions.ToInteger(Value)
        End Function
        Public Function ToUInt32(p As IFormatProvider) As UInteger Implements IConvertible.ToUInt32
            Return Conversions.ToUInteger(Value)
        End Function
        Public Function ToInt64(p As IFormatProvider) As Long Implements IConvertible.ToInt64
            Return Conversions.ToLong(Value)
        End Function
        Public Function ToUInt64(p As IFormatProvider) As ULong Implements IConvertible.ToUInt64
            Return Conversions.ToULong(Value)
        End Function
        Public Function ToSingle(p As IFormatProvider) As Single Implements IConvertible.ToSingle
            Return Conversions.ToSingle(Value)
        End Function
        Public Function ToDouble(p As IFormatProvider) As Double Implements IConvertible.ToDouble
            Return Conversions.ToDouble(Value)
        End Function
        Public Function ToDecimal(p As IFormatProvider) As Decimal Implements IConvertible.ToDecimal
            Return Conversions.ToDecimal(Value)
        End Function
        Public Function ToDateTime(p As IFormatProvider) As Date Implements IConvertible.ToDateTime
            Return Conversions.ToDate(Value)
        End Function
        Public Overloads Function ToString(p As IFormatProvider) As String Implements IConvertible.ToString
            Return If(TypeOf Value Is DBNull, "", Conversions.ToString(Value))
        End Function
        Public Function ToType(t As Type, p As IFormatProvider) As Object Implements IConvertible.ToType
            Return Conv().ToType(t, p)
        End Function

        Public Shared Narrowing Operator CType(ByVal f As Field) As String
            Return Conversions.ToString(f.Value)
        End Operator
        Public Shared Narrowing Operator CType(ByVal f As Field) As Double
            Return Conversions.ToDouble(f.Value)
        End Operator
        Public Shared Narrowing Operator CType(ByVal f As Field) As Decimal
            Return Conversions.ToDecimal(f.Value)
        End Operator
        Public Shared Narrowing Operator CType(ByVal f As Field) As Integer
            Return Conversions.ToInteger(f.Value)
        End Operator
        Public Shared Narrowing Operator CType(ByVal f As Field) As Long
            Return Conversions.ToLong(f.Value)
        End Operator
        Public Shared Narrowing Operator CType(ByVal f As Field) As Date
            Return Conversions.ToDate(f.Value)
        End Operator
        Public Shared Narrowing Operator CType(ByVal f As Field) As Boolean
            Return Conversions.ToBoolean(f.Value)
        End Operator

        Private Shared Function V(ByVal o As Object) As Object
            Return If(TypeOf o Is Field, DirectCast(o, Field).Value, o)
        End Function
        Public Shared Operator &(ByVal a As Field, ByVal b As Object) As Object
            Return Operators.ConcatenateObject(a.Value, V(b))
        End Operator
        Public Shared Operator &(ByVal a As Object, ByVal b As Field) As Object
            Return Operators.ConcatenateObject(V(a), b.Value)
        End Operator
        Public Shared Operator +(ByVal a As Field, ByVal b As Object) As Object
            Return Operators.AddObject(a.Value, V(b))
        End Operator
        Public Shared Operator +(ByVal a As Object, ByVal b As Field) As Object
            Return Operators.AddObject(V(a), b.Value)
        End Operator
        Public Shared Operator -(ByVal a As Field, ByVal b As Object) As Object
            Return Operators.SubtractObject(a.Value, V(b))
        End Operator
        Public Shared Operator -(ByVal a As Object, ByVal b As Field) As Object
            Return Operators.SubtractObject(V(a), b.Value)
        End Operator
        Public Shared Operator *(ByVal a As Field, ByVal b As Object) As Object
            Return Operators.MultiplyObject(a.Value, V(b))
        End Operator
        Public Shared Operator *(ByVal a As Object, ByVal b As Field) As Object
            Return Operators.MultiplyObject(V(a), b.Value)
        End Operator
        Public Shared Operator /(ByVal a As Field, ByVal b As Object) As Object
            Return Operators.DivideObject(a.Value, V(b))
        End Operator
        Public Shared Operator /(ByVal a As Object, ByVal b As Field) As Object
            Return Operators.DivideObject(V(a), b.Value)
        End Operator
        Public Shared Operator =(ByVal a As Field, ByVal b As Object) As Object
            Return Operators.CompareObjectEqual(a.Value, V(b), False)
        End Operator
        Public Shared Operator =(ByVal a As Object, ByVal b As Field) As Object
            Return Operators.CompareObjectEqual(V(a), b.Value, False)
        End Operator
        Public Shared Operator <>(ByVal a As Field, ByVal b As Object) As Object
            Return Operators.CompareObjectNotEqual(a.Value, V(b), False)
        End Operator
        Public Shared Operator <>(ByVal a As Object, ByVal b As Field) As Object
            Return Operators.CompareObjectNotEqual(V(a), b.Value, False)
        End Operator
        Public Shared Operator <(ByVal a As Field, ByVal b As Object) As Object
            Return Operators.CompareObjectLess(a.Value, V(b), False)
        End Operator
        Public Shared Operator <(ByVal a As Object, ByVal b As Field) As Object
            Return Operators.CompareObjectLess(V(a), b.Value, False)
        End Operator
        Public Shared Operator >(ByVal a As Field, ByVal b As Object) As Object
            Return Operators.CompareObjectGreater(a.Value, V(b), False)
        End Operator
        Public Shared Operator >(ByVal a As Object, ByVal b As Field) As Object
            Return Operators.CompareObjectGreater(V(a), b.Value, False)
        End Operator
        Public Shared Operator <=(ByVal a As Field, ByVal b As Object) As Object
            Return Operators.CompareObjectLessEqual(a.Value, V(b), False)
        End Operator
        Public Shared Operator <=(ByVal a As Object, ByVal b As Field) As Object
            Return Operators.CompareObjectLessEqual(V(a), b.Value, False)
        End Operator
        Public Shared Operator >=(ByVal a As Field, ByVal b As Object) As Object
            Return Operators.CompareObjectGreaterEqual(a.Value, V(b), False)
        End Operator
        Public Shared Operator >=(ByVal a As Object, ByVal b As Field) As Object
            Return Operators.CompareObjectGreaterEqual(V(a), b.Value, False)
        End Operator
    End Class
End Namespace
