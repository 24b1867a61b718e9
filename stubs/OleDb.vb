' Stand-in for the Access (Jet/ACE) OLE DB provider, which Mono does not implement. It keeps the
' System.Data.OleDb names the program uses and hands the work on to SQLite (Mono.Data.Sqlite):
' "Data Source=<path>" is opened as an SQLite file, and the Jet SQL the program writes is mapped
' on the way: #MM/dd/yyyy# date literals, the & text operator, positional ? parameters and the
' Jet functions Month, Day, DatePart and CDate. Dates are kept as 'yyyy-MM-dd HH:mm:ss' text.
Imports System.Globalization
Imports System.Text
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Implements IDisposable

        Friend ReadOnly Sqlite As SqliteConnection
        Private ReadOnly _cadena As String
        Private ReadOnly _fichero As String

        Shared Sub New()
            For Each funcion As Type In {GetType(JetMonth), GetType(JetDay), GetType(JetDatePart), GetType(JetCDate)}
                SqliteFunction.RegisterFunction(funcion)
            Next
        End Sub

        Public Sub New(ByVal connectionString As String)
            _cadena = connectionString
            ' Only the Data Source part is read: Provider and any Jet OLEDB:Database Password in
            ' the string are ignored here, unlike OleDb, which loads the named provider and hands
            ' it the password.
            For Each parte As String In connectionString.Split(";"c)
                Dim par() As String = parte.Split(New Char() {"="c}, 2)
                If par.Length = 2 AndAlso par(0).Trim().Equals("Data Source", StringComparison.OrdinalIgnoreCase) Then
                    _fichero = par(1).Trim().Replace("\"c, IO.Path.DirectorySeparatorChar)
                End If
            Next
            Sqlite = New SqliteConnection("Data Source=" & _fichero & ";Version=3")
        End Sub

        Public ReadOnly Property ConnectionString As String
            Get
                Return _cadena
            End Get
        End Property

        ''' <summary>The database file, with the platform's path separators.</summary>
        Public ReadOnly Property DataSource As String
            Get
                Return _fichero
            End Get
        End Property

        ''' <summary>An Access file has no catalogue name.</summary>
        Public ReadOnly Property Database As String
            Get
                Return ""
            End Get
        End Property

        Public ReadOnly Property State As ConnectionState
            Get
                Return Sqlite.State
            End Get
        End Property

        ''' <summary>Like Jet, refuses a file that does not exist instead of creating it.</summary>
        Public Sub Open()
            If Not IO.File.Exists(_fichero) Then Throw New OleDbException("No se encuentra el archivo '" & _fichero & "'.")
            Sqlite.Open()
        End Sub

        Public Sub Close()
            Sqlite.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Sqlite.Dispose()
        End Sub
    End Class

    Public Class OleDbException
        Inherits Exception
        Public Sub New(ByVal mensaje As String)
            MyBase.New(mensaje)
        End Sub
    End Class

    Public Class OleDbParameter
        Public Property ParameterName As String
        Public Property Value As Object
    End Class

    Public Class OleDbParameterCollection
        Inherits List(Of OleDbParameter)

        Public Function AddWithValue(ByVal parameterName As String, ByVal value As Object) As OleDbParameter
            Dim parametro As New OleDbParameter With {.ParameterName = parameterName, .Value = value}
            Add(parametro)
            Return parametro
        End Function
    End Class

    Public Class OleDbCommand
        Public Property CommandText As String
        Public Property Connection As OleDbConnection
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            CommandText = cmdText
            Me.Connection = connection
        End Sub

        Public Function ExecuteNonQuery() As Integer
            ' Opens a closed connection for this one call and closes it again, unlike
            ' OleDbCommand, which throws InvalidOperationException when its connection is not
            ' open.
            Dim cerrada As Boolean = Connection.State <> ConnectionState.Open
            If cerrada Then Connection.Open()
            Try
                Return ComandoSqlite().ExecuteNonQuery()
            Finally
                If cerrada Then Connection.Close()
            End Try
        End Function

        ''' <summary>
        ''' Maps Jet SQL to SQLite outside quoted text: #M/d/yyyy# becomes a date string, &amp; the
        ''' || operator, and each ? a numbered parameter filled, in order, from Parameters.
        ''' </summary>
        Friend Function ComandoSqlite() As SqliteCommand
            Dim comando As New SqliteCommand(Connection.Sqlite)
            Dim sql As New StringBuilder
            Dim texto As String = CommandText
            Dim enComillas As Boolean = False
            Dim posicion As Integer = 0
            Dim i As Integer = 0
            While i < texto.Length
                Dim c As Char = texto(i)
                If c = "'"c Then
                    enComillas = Not enComillas
                    sql.Append(c)
                ElseIf enComillas Then
                    sql.Append(c)
                ElseIf c = "#"c AndAlso texto.IndexOf("#"c, i + 1) > i Then
                    Dim fin As Integer = texto.IndexOf("#"c, i + 1)
                    Dim fecha As Date = Date.Parse(texto.Substring(i + 1, fin - i - 1), CultureInfo.InvariantCulture)
                    sql.Append("'" & fecha.ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture) & "'")
                    i = fin
                ElseIf c = "&"c Then
                    sql.Append("||")
                ElseIf c = "?"c Then
                    ' A ? with no parameter left to fill it fails here with
                    ' ArgumentOutOfRangeException, where OleDb reports an OleDbException for a
                    ' missing parameter value.
                    comando.Parameters.Add(New SqliteParameter("@p" & posicion, Parameters(posicion).Value))
                    sql.Append("@p" & posicion)
                    posicion += 1
                Else
                    sql.Append(c)
                End If
                i += 1
            End While
            comando.CommandText = sql.ToString()
            Return comando
        End Function
    End Class

    Public Class OleDbDataAdapter
        Public Property SelectCommand As OleDbCommand

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OleDbConnection)
            SelectCommand = New OleDbCommand(selectCommandText, selectConnection)
        End Sub

        Public Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Using adaptador As New SqliteDataAdapter(SelectCommand.ComandoSqlite())
                Return adaptador.Fill(dataSet, srcTable)
            End Using
        End Function
    End Class

    ' The Jet functions the program's SQL calls, as SQLite functions over the stored date text.
    Friend Module FechasJet
        Function Fecha(ByVal valor As Object) As Date
            If TypeOf valor Is Date Then Return valor
            Return Date.Parse(CStr(valor), CultureInfo.CurrentCulture)
        End Function
    End Module

    <SqliteFunction(Name:="Month", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Public Class JetMonth
        Inherits SqliteFunction
        Public Overrides Function Invoke(ByVal args() As Object) As Object
            If IsDBNull(args(0)) Then Return DBNull.Value
            Return Fecha(args(0)).Month
        End Function
    End Class

    <SqliteFunction(Name:="Day", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Public Class JetDay
        Inherits SqliteFunction
        Public Overrides Function Invoke(ByVal args() As Object) As Object
            If IsDBNull(args(0)) Then Return DBNull.Value
            Return Fecha(args(0)).Day
        End Function
    End Class

    <SqliteFunction(Name:="DatePart", Arguments:=2, FuncType:=FunctionType.Scalar)>
    Public Class JetDatePart
        Inherits SqliteFunction
        Public Overrides Function Invoke(ByVal args() As Object) As Object
            If IsDBNull(args(1)) Then Return DBNull.Value
            Dim valor As Date = Fecha(args(1))
            Select Case CStr(args(0)).ToLowerInvariant()
                Case "yyyy" : Return valor.Year
                Case "m" : Return valor.Month
                Case "d" : Return valor.Day
            End Select
            ' Only the yyyy, m and d intervals are handled; Jet's DatePart also accepts others
            ' such as q, ww, h, n and s, which throw here.
            Throw New ArgumentException("DatePart: intervalo no admitido " & CStr(args(0)))
        End Function
    End Class

    ''' <summary>Jet's CDate: text in the current culture's format becomes a stored date.</summary>
    <SqliteFunction(Name:="CDate", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Public Class JetCDate
        Inherits SqliteFunction
        Public Overrides Function Invoke(ByVal args() As Object) As Object
            If IsDBNull(args(0)) Then Return DBNull.Value
            Return Fecha(args(0)).ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
        End Function
    End Class

End Namespace
