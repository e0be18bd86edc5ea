' Stand-in for the Jet OLE DB engine, which Linux lacks (Mono's System.Data.OleDb throws
' "OleDb is not implemented"). Compiled into b11, so these types win over System.Data's.
' The .mdb files and period files are SQLite databases, opened through Mono.Data.Sqlite; the
' Jet SQL of the forms is rewritten here into SQLite's: tables of other files
' ([file].[table], [table] IN 'file') are attached, val() and first() are added, and
' SELECT ... INTO [Excel ...].[sheet] writes a workbook through MiniExcel.

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Implements IDisposable
        Friend Inner As SqliteConnection
        Private ReadOnly dinhkem As New Dictionary(Of String, String)

        Shared Sub New()
            SqliteFunction.RegisterFunction(GetType(JetVal))
            SqliteFunction.RegisterFunction(GetType(JetFirst))
        End Sub

        Public Sub New()
        End Sub

        Public Sub New(connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Public Property ConnectionString As String

        ''' <summary>The file named by Data Source=, with / for \.</summary>
        Friend ReadOnly Property Tep As String
            Get
                Dim m As Match = Regex.Match(ConnectionString, "Data Source\s*=\s*([^;]+)", RegexOptions.IgnoreCase)
                Return DuongDan(m.Groups(1).Value)
            End Get
        End Property

        Friend ReadOnly Property IsOpen As Boolean
            Get
                Return Inner IsNot Nothing AndAlso Inner.State = ConnectionState.Open
            End Get
        End Property

        Friend Shared Function DuongDan(p As String) As String
            Return p.Trim().Replace("\", "/")
        End Function

        ''' <summary>
        ''' OleDbConnection.Open in System.Data throws InvalidOperationException on a connection
        ''' that is already open. This stub has no such check: a second Open replaces Inner and
        ''' clears the attachments.
        ''' </summary>
        Public Sub Open()
            If Not File.Exists(Tep) Then Throw New OleDbException("Could not find file '" & Tep & "'.")
            Inner = New SqliteConnection("Data Source=" & Tep & ";Version=3;FailIfMissing=True")
            Inner.Open()
            dinhkem.Clear()
        End Sub

        Public Sub Close()
            If Inner IsNot Nothing Then Inner.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub

        ''' <summary>Jet's references to tables of other files become tables of attached ones.</summary>
        Friend Function Viet(sql As String) As String
            sql = Regex.Replace(sql, "\[([^\]]+\.mdb)\]\.\[(\w+)\]", Function(m) TenBang(m.Groups(1).Value, m.Groups(2).Value), RegexOptions.IgnoreCase)
            sql = Regex.Replace(sql, "\[(\w+)\]\s+in\s+'([^']+)'", Function(m) TenBang(m.Groups(2).Value, m.Groups(1).Value), RegexOptions.IgnoreCase)
            Return sql
        End Function

        Private Function TenBang(tep As String, bang As String) As String
            Dim duong As String = Path.GetFullPath(DuongDan(tep))
            If duong = Path.GetFullPath(Me.Tep) Then Return "[" & bang & "]"
            If Not dinhkem.ContainsKey(duong) Then
                If Not File.Exists(duong) Then Throw New OleDbException("Could not find file '" & duong & "'.")
                Dim ten As String = "ngoai" & dinhkem.Count
                Using cm As New SqliteCommand("ATTACH DATABASE @tep AS " & ten, Inner)
                    cm.Parameters.AddWithValue("@tep", duong)
                    cm.ExecuteNonQuery()
                End Using
                dinhkem(duong) = ten
            End If
            Return dinhkem(duong) & ".[" & bang & "]"
        End Function
    End Class

    Public Class OleDbException
        Inherits Exception
        Public Sub New(message As String)
            MyBase.New(message)
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Friend ReadOnly GiaTri As New List(Of Object)
        ''' <summary>The ? markers take the values in the order they were added, whatever the name.</summary>
        Public Sub AddWithValue(name As String, value As Object)
            GiaTri.Add(value)
        End Sub
    End Class

    Public Class OleDbCommand
        Implements IDisposable
        Public Property CommandText As String
        Public Property Connection As OleDbConnection
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Sub New()
        End Sub

        Public Sub New(sql As String, connection As OleDbConnection)
            CommandText = sql
            Me.Connection = connection
        End Sub

        ''' <summary>The SQLite command for CommandText: ? markers numbered, values bound.</summary>
        Friend Function Lenh(sql As String) As SqliteCommand
            Dim cm As New SqliteCommand(Connection.Viet(sql), Connection.Inner)
            Dim i As Integer = 0
            cm.CommandText = Regex.Replace(cm.CommandText, "'[^']*'|\?", Function(m)
                                                                              If m.Value <> "?" Then Return m.Value
                                                                              i += 1
                                                                              Return "@p" & i
                                                                          End Function)
            For j As Integer = 0 To Parameters.GiaTri.Count - 1
                cm.Parameters.AddWithValue("@p" & (j + 1), If(Parameters.GiaTri(j), DBNull.Value))
            Next
            Return cm
        End Function

        Public Function ExecuteNonQuery() As Integer
            Dim m As Match = Regex.Match(CommandText, "\s+INTO\s+\[Excel[^\]]*?DATABASE=([^;\]]+)[^\]]*\]\.\[([^\]]+)\]\s*", RegexOptions.IgnoreCase)
            If m.Success Then Return XuatExcel(CommandText.Remove(m.Index, m.Length).Insert(m.Index, " "), OleDbConnection.DuongDan(m.Groups(1).Value), m.Groups(2).Value)
            Using cm As SqliteCommand = Lenh(CommandText)
                Return cm.ExecuteNonQuery()
            End Using
        End Function

        ''' <summary>SELECT ... INTO a workbook: the rows under a header of their names, in a new file.</summary>
        Private Function XuatExcel(sql As String, tep As String, trang As String) As Integer
            If File.Exists(tep) Then Throw New OleDbException("Table '" & trang & "' already exists.")
            Dim bang As New DataTable
            Using cm As SqliteCommand = Lenh(sql), da As New SqliteDataAdapter(cm)
                da.Fill(bang)
            End Using
            MiniExcelLibs.MiniExcel.SaveAs(tep, bang, True, trang)
            Return bang.Rows.Count
        End Function

        Public Function ExecuteReader() As OleDbDataReader
            ' In System.Data, ExecuteReader throws InvalidOperationException when Connection is
            ' unset or not open. This stub checks neither and passes straight to Lenh.
            Return New OleDbDataReader(Lenh(CommandText).ExecuteReader())
        End Function

        ''' <summary>
        ''' The body is empty in this stub, whereas OleDbCommand's Dispose releases the command.
        ''' Here each execution builds its own SqliteCommand.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class OleDbDataReader
        Implements IDisposable
        Private ReadOnly doc As SqliteDataReader

        Friend Sub New(reader As SqliteDataReader)
            doc = reader
        End Sub

        Public Function Read() As Boolean
            Return doc.Read()
        End Function

        Default Public ReadOnly Property Item(name As String) As Object
            Get
                Return doc(name)
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As Object
            Get
                Return doc(index)
            End Get
        End Property

        Public Sub Close()
            doc.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            doc.Close()
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Implements IDisposable
        Private ReadOnly lenh As OleDbCommand

        Public Sub New()
        End Sub

        Public Sub New(sql As String, connection As OleDbConnection)
            lenh = New OleDbCommand(sql, connection)
        End Sub

        Public Function Fill(table As DataTable) As Integer
            Return Doc(Function(da) da.Fill(table))
        End Function

        Public Function Fill(dataSet As DataSet, tableName As String) As Integer
            Return Doc(Function(da) da.Fill(dataSet, tableName))
        End Function

        ''' <summary>Opens a closed connection for the fill and closes it again, as Jet's does.</summary>
        Private Function Doc(fill As Func(Of SqliteDataAdapter, Integer)) As Integer
            Dim dong As Boolean = Not lenh.Connection.IsOpen
            If dong Then lenh.Connection.Open()
            Try
                Using da As New SqliteDataAdapter(lenh.Lenh(lenh.CommandText))
                    Return fill(da)
                End Using
            Finally
                If dong Then lenh.Connection.Close()
            End Try
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    ''' <summary>Jet's val(): the number at the start of a text, 0 when there is none.</summary>
    <SqliteFunction(Name:="val", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend Class JetVal
        Inherits SqliteFunction
        Public Overrides Function Invoke(args() As Object) As Object
            If IsDBNull(args(0)) Then Return DBNull.Value
            Return Conversion.Val(args(0).ToString())
        End Function
    End Class

    ''' <summary>Jet's first() aggregate: the value of the group's first row.</summary>
    <SqliteFunction(Name:="first", Arguments:=1, FuncType:=FunctionType.Aggregate)>
    Friend Class JetFirst
        Inherits SqliteFunction
        Public Overrides Sub [Step](args() As Object, stepNumber As Integer, ByRef contextData As Object)
            If stepNumber = 1 Then contextData = args(0)
        End Sub
        Public Overrides Function Final(contextData As Object) As Object
            Return If(contextData, DBNull.Value)
        End Function
    End Class
End Namespace
