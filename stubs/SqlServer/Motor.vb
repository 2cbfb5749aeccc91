' Stand-in for Microsoft SQL Server: runs the T-SQL that SolnoTia sends and its scripts hold on a
' SQLite file, rewriting the text where SQLite differs and registering the functions it lacks.
' It is no T-SQL engine: statements end with ';', procedures are stored as their CREATE text.
Imports System.Globalization
Imports System.IO
Imports System.Text.Json
Imports System.Text.RegularExpressions
Imports System.Xml.Linq
Imports Microsoft.Data.Sqlite

''' <summary>The databases: one SQLite file each, created from its script on first use.</summary>
Public Class Catalogo
    Private ReadOnly carpeta As String
    Private ReadOnly scripts As Dictionary(Of String, String)
    Private ReadOnly cerrojo As New Object

    Public Sub New(carpeta As String, scripts As Dictionary(Of String, String))
        Me.carpeta = carpeta
        Me.scripts = scripts
    End Sub

    Public Function Abrir(nombre As String) As Motor
        Dim script As String = Nothing
        If Not scripts.TryGetValue(nombre, script) Then Throw New ErrorSql($"Cannot open database ""{nombre}"" requested by the login. The login failed.", 4060)
        SyncLock cerrojo
            Dim archivo = Path.Combine(carpeta, nombre.ToLowerInvariant() & ".db")
            Dim nueva = Not File.Exists(archivo)
            Dim motor As New Motor(archivo)
            If nueva Then
                Try
                    motor.EjecutarScript(File.ReadAllText(script))
                Catch
                    motor.Dispose()
                    File.Delete(archivo)
                    Throw
                End Try
            End If
            Return motor
        End SyncLock
    End Function
End Class

Public Class Motor
    Implements IDisposable

    Private Shared ReadOnly Cultura As CultureInfo = CultureInfo.InvariantCulture
    Private Shared ReadOnly FormatosFecha As String() = {"yyyy-MM-dd HH:mm:ss.FFFFFFF", "yyyy-MM-dd HH:mm:ss", "yyyy-MM-ddTHH:mm:ss.FFFFFFF", "yyyy-MM-ddTHH:mm:ss", "yyyy-MM-ddTHH:mm:ss.FFFFFFFzzz",
                                                        "yyyy-MM-dd", "MM-dd-yyyy HH:mm:ss", "MM-dd-yyyy", "yyyyMMdd", "yyyyMMdd HH:mm:ss"}

    Private ReadOnly conexion As SqliteConnection

    Public Sub New(archivo As String)
        conexion = New SqliteConnection($"Data Source={archivo};Default Timeout=30")
        conexion.Open()
        Using comando = conexion.CreateCommand()
            comando.CommandText = "PRAGMA journal_mode=WAL; CREATE TABLE IF NOT EXISTS _procedimientos (nombre TEXT PRIMARY KEY COLLATE NOCASE, definicion TEXT);"
            comando.ExecuteNonQuery()
        End Using
        ' GETDATE returns text in yyyy-MM-dd HH:mm:ss.fff form rather than a datetime value as in
        ' SQL Server. Such an expression column has no declared type, so only columns whose
        ' declared type holds DATE come back as dates.
        conexion.CreateFunction("GETDATE", Function() TextoFecha(DateTime.Now))
        conexion.CreateFunction("CONVERT", Function(tipo As String, valor As Object) Convertir(tipo, valor, Nothing))
        conexion.CreateFunction("CONVERT", Function(tipo As String, valor As Object, estilo As Object) Convertir(tipo, valor, estilo))
        conexion.CreateFunction("XML_FILAS", Function(xml As String) XmlFilas(xml))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        conexion.Dispose()
    End Sub

#Region "Functions SQLite lacks"

    Private Shared Function TextoFecha(fecha As DateTime) As String
        Return fecha.ToString("yyyy-MM-dd HH:mm:ss.fff", Cultura)
    End Function

    Public Shared Function ParsearFecha(valor As Object, ByRef fecha As DateTime) As Boolean
        If TypeOf valor Is DateTime Then
            fecha = CDate(valor)
            Return True
        End If
        Return TypeOf valor Is String AndAlso DateTime.TryParseExact(CStr(valor).Trim(), FormatosFecha, Cultura, DateTimeStyles.None, fecha)
    End Function

    ''' <summary>CONVERT(type, value [, style]) for the date and text styles the scripts and the program use.</summary>
    Private Shared Function Convertir(tipo As String, valor As Object, estilo As Object) As Object
        If valor Is Nothing OrElse TypeOf valor Is DBNull Then Return Nothing
        Dim fecha As DateTime
        Select Case tipo.ToUpperInvariant()
            Case "DATETIME", "DATE", "SMALLDATETIME", "DATETIME2"
                If Not ParsearFecha(valor, fecha) Then Throw New SqliteException("Conversion failed when converting date and/or time from character string.", 241)
                Return TextoFecha(If(tipo.ToUpperInvariant() = "DATE", fecha.Date, fecha))
            Case "INT", "BIGINT"
                Return Convert.ToInt64(valor, Cultura)
            Case Else
                If estilo IsNot Nothing AndAlso ParsearFecha(valor, fecha) Then
                    Select Case Convert.ToInt32(estilo)
                        Case 20, 120 : Return fecha.ToString("yyyy-MM-dd HH:mm:ss", Cultura)
                        Case 103 : Return fecha.ToString("dd/MM/yyyy", Cultura)
                        Case 105 : Return fecha.ToString("dd-MM-yyyy", Cultura)
                        Case 108 : Return fecha.ToString("HH:mm:ss", Cultura)
                        Case 126 : Return fecha.ToString("yyyy-MM-ddTHH:mm:ss.fff", Cultura)
                        ' Any other style, such as 101, gives the default text form here, where
                        ' SQL Server gives that style's own format, or an error for a style it
                        ' does not know.
                        Case Else : Return TextoFecha(fecha)
                    End Select
                End If
                Return Convert.ToString(valor, Cultura)
        End Select
    End Function

    ''' <summary>The rows of a DataTable.WriteXml document as a JSON array for json_each.</summary>
    Private Shared Function XmlFilas(xml As String) As String
        Dim filas = XDocument.Parse(xml).Root.Elements().Select(Function(fila) fila.Elements().ToDictionary(Function(c) c.Name.LocalName, Function(c) c.Value))
        Return JsonSerializer.Serialize(filas)
    End Function

#End Region

#Region "Scripts and procedures"

    ''' <summary>Runs a script whose batches are separated by GO lines.</summary>
    Public Sub EjecutarScript(script As String)
        ' A -- inside a quoted string is removed too (here and in EjecutarLote), unlike SQL
        ' Server, which keeps it as text.
        script = Regex.Replace(script, "--[^\r\n]*", "")
        For Each lote In Regex.Split(script, "^\s*GO\s*$", RegexOptions.Multiline Or RegexOptions.IgnoreCase)
            If Regex.IsMatch(lote, "^\s*CREATE\s+PROC", RegexOptions.IgnoreCase) Then
                Dim procedimiento = LeerProcedimiento(lote)
                Using comando = conexion.CreateCommand()
                    comando.CommandText = "INSERT OR REPLACE INTO _procedimientos VALUES (@nombre, @definicion)"
                    comando.Parameters.AddWithValue("@nombre", procedimiento.Nombre)
                    comando.Parameters.AddWithValue("@definicion", lote)
                    comando.ExecuteNonQuery()
                End Using
            ElseIf lote.Trim() <> "" Then
                EjecutarLote(lote, New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase))
            End If
        Next
    End Sub

    Private Class Procedimiento
        Public Nombre As String
        Public Parametros As New List(Of (Nombre As String, Tipo As String, Defecto As String))
        Public Cuerpo As String
    End Class

    Private Shared Function LeerProcedimiento(definicion As String) As Procedimiento
        Dim m = Regex.Match(definicion, "^\s*CREATE\s+PROC(?:EDURE)?\s+(?:\[?dbo\]?\.)?\[?(\w+)\]?(.*?)\bAS\b(.*)$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
        Dim procedimiento As New Procedimiento With {.Nombre = m.Groups(1).Value, .Cuerpo = m.Groups(3).Value.Trim()}
        Dim bloque = Regex.Match(procedimiento.Cuerpo, "^BEGIN\b(.*)\bEND\s*;?$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
        If bloque.Success Then procedimiento.Cuerpo = bloque.Groups(1).Value
        Dim cabecera = m.Groups(2).Value.Trim()
        If cabecera.StartsWith("(") AndAlso cabecera.EndsWith(")") Then cabecera = cabecera.Substring(1, cabecera.Length - 2)
        For Each parametro In Partir(cabecera, ","c)
            Dim p = Regex.Match(parametro, "^\s*(@\w+)\s+(\w+)[^=]*(?:=\s*(.+?))?\s*$", RegexOptions.Singleline)
            If p.Success Then procedimiento.Parametros.Add((p.Groups(1).Value, p.Groups(2).Value.ToUpperInvariant(), If(p.Groups(3).Success, p.Groups(3).Value, Nothing)))
        Next
        Return procedimiento
    End Function

    Private Function BuscarProcedimiento(nombre As String) As Procedimiento
        Using comando = conexion.CreateCommand()
            comando.CommandText = "SELECT definicion FROM _procedimientos WHERE nombre = @nombre"
            comando.Parameters.AddWithValue("@nombre", Regex.Replace(nombre, "^(\[?dbo\]?\.)|[\[\]]", "", RegexOptions.IgnoreCase))
            Dim definicion = comando.ExecuteScalar()
            Return If(definicion Is Nothing, Nothing, LeerProcedimiento(CStr(definicion)))
        End Using
    End Function

    ''' <summary>Runs a procedure with its arguments by position and by name; missing ones take their default.</summary>
    Public Function EjecutarProcedimiento(nombre As String, posicionales As List(Of Object), nombrados As Dictionary(Of String, Object)) As List(Of Resultado)
        Dim procedimiento = BuscarProcedimiento(nombre)
        If procedimiento Is Nothing Then Throw New ErrorSql($"Could not find stored procedure '{nombre}'.", 2812)
        Dim valores As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        ' Positional arguments beyond the declared parameters, and named ones that match no
        ' parameter, are ignored, where SQL Server rejects the call.
        For i = 0 To procedimiento.Parametros.Count - 1
            Dim p = procedimiento.Parametros(i)
            Dim valor As Object = Nothing
            If i < posicionales.Count Then
                valor = posicionales(i)
            ElseIf nombrados.ContainsKey(p.Nombre) Then
                valor = nombrados(p.Nombre)
            ElseIf p.Defecto IsNot Nothing Then
                valor = Evaluar(p.Defecto, valores)
            Else
                Throw New ErrorSql($"Procedure or function '{procedimiento.Nombre}' expects parameter '{p.Nombre}', which was not supplied.", 201)
            End If
            valores(p.Nombre) = Ajustar(p.Tipo, valor)
        Next
        Return EjecutarLote(procedimiento.Cuerpo, valores)
    End Function

    ''' <summary>Gives a value the declared type of its parameter.</summary>
    Private Shared Function Ajustar(tipo As String, valor As Object) As Object
        If valor Is Nothing OrElse TypeOf valor Is DBNull Then Return Nothing
        Dim fecha As DateTime
        Select Case tipo
            ' Values are widened to Int64 with no range check, so an out-of-range INT or TINYINT
            ' argument passes, where SQL Server raises an overflow error.
            Case "INT", "BIGINT", "SMALLINT", "TINYINT" : Return Convert.ToInt64(valor, Cultura)
            ' Any string other than 1 or true, in any case, gives False, where SQL Server rejects
            ' text that is not a valid bit value.
            Case "BIT" : Return If(TypeOf valor Is String, CStr(valor) = "1" OrElse CStr(valor).Equals("true", StringComparison.OrdinalIgnoreCase), Convert.ToBoolean(valor))
            ' An unparseable date is passed on as given instead of failing with a conversion error
            ' as in SQL Server.
            Case "DATETIME", "DATE", "SMALLDATETIME" : Return If(ParsearFecha(valor, fecha), fecha, valor)
            Case Else : Return valor
        End Select
    End Function

#End Region

#Region "Statements"

    ''' <summary>Splits text on a separator outside quotes and parentheses.</summary>
    Private Shared Function Partir(texto As String, separador As Char) As List(Of String)
        Dim partes As New List(Of String)
        Dim profundidad = 0, comillas = False, inicio = 0
        For i = 0 To texto.Length - 1
            Dim c = texto(i)
            If c = "'"c Then
                comillas = Not comillas
            ElseIf Not comillas Then
                If c = "("c Then profundidad += 1
                If c = ")"c Then profundidad -= 1
                If c = separador AndAlso profundidad = 0 Then
                    partes.Add(texto.Substring(inicio, i - inicio))
                    inicio = i + 1
                End If
            End If
        Next
        partes.Add(texto.Substring(inicio))
        Return partes.Where(Function(p) p.Trim() <> "").ToList()
    End Function

    Public Function EjecutarLote(lote As String, parametros As Dictionary(Of String, Object)) As List(Of Resultado)
        Dim resultados As New List(Of Resultado)
        lote = Regex.Replace(lote, "--[^\r\n]*", "")
        For Each sentencia In Partir(lote, ";"c)
            resultados.AddRange(EjecutarSentencia(sentencia.Trim(), parametros))
        Next
        Return resultados
    End Function

    Private Function EjecutarSentencia(sentencia As String, parametros As Dictionary(Of String, Object)) As List(Of Resultado)
        Dim palabra = Regex.Match(sentencia, "^\w+").Value.ToUpperInvariant()
        Select Case palabra
            ' SET statements are skipped, so SET @variable assigns nothing and SET NOCOUNT ON has
            ' no effect, unlike SQL Server.
            Case "SET", "BEGIN", "END"
                Return New List(Of Resultado)
            Case "IF"
                ' IF <condition> THROW number, 'message', state
                Dim m = Regex.Match(sentencia, "^IF\s+(.*)\bTHROW\s+(\d+)\s*,\s*N?'((?:[^']|'')*)'\s*,\s*\d+\s*$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
                If Not m.Success Then Throw New ErrorSql("Solo se admite IF <condición> THROW.")
                If Convert.ToInt64(Evaluar($"CASE WHEN {m.Groups(1).Value} THEN 1 ELSE 0 END", parametros)) = 1 Then
                    Throw New ErrorSql(m.Groups(3).Value.Replace("''", "'"), Integer.Parse(m.Groups(2).Value))
                End If
                Return New List(Of Resultado)
            Case "EXEC", "EXECUTE"
                Return Llamar(sentencia.Substring(palabra.Length).Trim(), parametros)
        End Select
        If palabra <> "" AndAlso Not {"SELECT", "INSERT", "UPDATE", "DELETE", "CREATE", "WITH", "DROP", "ALTER"}.Contains(palabra) Then
            ' Any other leading word is taken as a procedure name even after the first statement
            ' of the batch, where SQL Server needs EXEC there.
            Return Llamar(sentencia, parametros)
        End If
        Return New List(Of Resultado) From {Consultar(sentencia, parametros)}
    End Function

    ''' <summary>A procedure call written as text: name, then arguments by position or @name = value.</summary>
    Private Function Llamar(llamada As String, parametros As Dictionary(Of String, Object)) As List(Of Resultado)
        Dim m = Regex.Match(llamada, "^([\w\.\[\]]+)\s*(.*)$", RegexOptions.Singleline)
        Dim posicionales As New List(Of Object)
        Dim nombrados As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        For Each argumento In Partir(m.Groups(2).Value, ","c)
            Dim nombrado = Regex.Match(argumento, "^\s*(@\w+)\s*=\s*(.+?)\s*$", RegexOptions.Singleline)
            If nombrado.Success Then
                nombrados(nombrado.Groups(1).Value) = Evaluar(nombrado.Groups(2).Value, parametros)
            Else
                posicionales.Add(Evaluar(argumento, parametros))
            End If
        Next
        Return EjecutarProcedimiento(m.Groups(1).Value, posicionales, nombrados)
    End Function

    Private Function Evaluar(expresion As String, parametros As Dictionary(Of String, Object)) As Object
        Dim variable = Regex.Match(expresion, "^\s*(@\w+)\s*$")
        If variable.Success Then Return If(parametros.ContainsKey(variable.Groups(1).Value), parametros(variable.Groups(1).Value), Nothing)
        Dim resultado = Consultar("SELECT " & expresion, parametros)
        Return If(resultado.Filas.Count > 0, resultado.Filas(0)(0), Nothing)
    End Function

    ''' <summary>Rewrites T-SQL where SQLite differs.</summary>
    Public Shared Function Traducir(sql As String) As String
        sql = Regex.Replace(sql, "\bN'", "'")
        sql = Regex.Replace(sql, "\bISNULL\s*\(", "IFNULL(", RegexOptions.IgnoreCase)
        sql = Regex.Replace(sql, "\(\s*MAX\s*\)", "", RegexOptions.IgnoreCase)
        sql = Regex.Replace(sql, "\bINT\s+IDENTITY\s*\(\s*\d+\s*,\s*\d+\s*\)", "INTEGER", RegexOptions.IgnoreCase)
        sql = Regex.Replace(sql, "\bCONVERT\s*\(\s*(\w+)(\s*\(\s*\d+\s*\))?\s*,", "CONVERT('$1',", RegexOptions.IgnoreCase)
        ' TOP(n) becomes LIMIT n at the end of its own SELECT.
        Do
            Dim m = Regex.Match(sql, "\bSELECT\s+TOP\s*\(?\s*(\d+)\s*\)?", RegexOptions.IgnoreCase)
            If Not m.Success Then Exit Do
            Dim fin = m.Index + m.Length, profundidad = 0
            While fin < sql.Length
                If sql(fin) = "("c Then profundidad += 1
                If sql(fin) = ")"c Then profundidad -= 1
                If profundidad < 0 Then Exit While
                fin += 1
            End While
            sql = sql.Substring(0, m.Index) & "SELECT " & sql.Substring(m.Index + m.Length, fin - m.Index - m.Length) & $" LIMIT {m.Groups(1).Value}" & sql.Substring(fin)
        Loop
        Return sql
    End Function

    ''' <summary>Runs one statement on SQLite with the parameters it names.</summary>
    Private Function Consultar(sentencia As String, parametros As Dictionary(Of String, Object)) As Resultado
        Try
            Using comando = conexion.CreateCommand()
                comando.CommandText = Traducir(sentencia)
                For Each nombre In Regex.Matches(comando.CommandText, "@\w+").Select(Function(x) x.Value).Distinct()
                    Dim valor As Object = Nothing
                    parametros.TryGetValue(nombre, valor)
                    comando.Parameters.AddWithValue(nombre, ParaSqlite(valor))
                Next
                Using lector = comando.ExecuteReader()
                    Dim resultado As New Resultado
                    If lector.FieldCount = 0 Then
                        resultado.FilasAfectadas = Math.Max(0, lector.RecordsAffected)
                        Return resultado
                    End If
                    Dim declarados(lector.FieldCount - 1) As String
                    While lector.Read()
                        Dim fila(lector.FieldCount - 1) As Object
                        For i = 0 To lector.FieldCount - 1
                            If declarados(i) Is Nothing Then declarados(i) = lector.GetDataTypeName(i).ToUpperInvariant()
                            fila(i) = If(lector.IsDBNull(i), Nothing, lector.GetValue(i))
                        Next
                        resultado.Filas.Add(fila)
                    End While
                    resultado.Columnas = New List(Of Columna)
                    For i = 0 To lector.FieldCount - 1
                        If declarados(i) Is Nothing Then declarados(i) = lector.GetDataTypeName(i).ToUpperInvariant()
                        Dim tipo = TipoDe(declarados(i), resultado.Filas.Select(Function(f) f(i)).Where(Function(v) v IsNot Nothing).ToList())
                        resultado.Columnas.Add(New Columna With {.Nombre = lector.GetName(i), .Tipo = tipo})
                        For Each fila In resultado.Filas
                            fila(i) = ParaTds(tipo, fila(i))
                        Next
                    Next
                    Return resultado
                End Using
            End Using
        Catch ex As SqliteException
            ' Every SQLite constraint failure, including NOT NULL, CHECK and foreign key, is
            ' reported as 2627, which SQL Server uses only for unique and primary key violations.
            Throw New ErrorSql(ex.Message, If(ex.SqliteErrorCode = 19, 2627, 50000))
        End Try
    End Function

    Private Shared Function ParaSqlite(valor As Object) As Object
        If valor Is Nothing Then Return DBNull.Value
        If TypeOf valor Is Boolean Then Return If(CBool(valor), 1L, 0L)
        If TypeOf valor Is DateTime Then Return TextoFecha(CDate(valor))
        Return valor
    End Function

    ''' <summary>The column's type from its declared type, or from its values where it has none.</summary>
    Private Shared Function TipoDe(declarado As String, valores As List(Of Object)) As TipoColumna
        If Not {"INTEGER", "REAL", "TEXT", "BLOB", ""}.Contains(declarado) Then
            If declarado.Contains("BIGINT") Then Return TipoColumna.EnteroLargo
            If declarado = "BIT" Then Return TipoColumna.Bit
            If declarado.Contains("INT") Then Return TipoColumna.Entero
            ' DATE columns, like DATETIME ones, are sent with a time part rather than as the date
            ' type.
            If declarado.Contains("DATE") Then Return TipoColumna.Fecha
            If declarado.Contains("BINARY") OrElse declarado.Contains("IMAGE") Then Return TipoColumna.Binario
            ' DECIMAL, NUMERIC and MONEY columns go out as float here rather than as exact decimal
            ' values.
            If {"FLOAT", "REAL", "DOUBLE", "DECIMAL", "NUMERIC", "MONEY"}.Any(Function(t) declarado.Contains(t)) Then Return TipoColumna.Real
            Return TipoColumna.Texto
        End If
        ' A column without a declared type, such as an expression, is typed from its values, so
        ' one with no rows is reported as text, where SQL Server reports the expression's own
        ' type.
        If valores.Count = 0 Then Return TipoColumna.Texto
        If valores.All(Function(v) TypeOf v Is Long) Then
            Return If(valores.All(Function(v) CLng(v) >= Integer.MinValue AndAlso CLng(v) <= Integer.MaxValue), TipoColumna.Entero, TipoColumna.EnteroLargo)
        End If
        If valores.All(Function(v) TypeOf v Is Long OrElse TypeOf v Is Double) Then Return TipoColumna.Real
        If valores.All(Function(v) TypeOf v Is Byte()) Then Return TipoColumna.Binario
        Return TipoColumna.Texto
    End Function

    Private Shared Function ParaTds(tipo As TipoColumna, valor As Object) As Object
        If valor Is Nothing Then Return Nothing
        Dim fecha As DateTime
        Select Case tipo
            Case TipoColumna.Fecha : Return If(ParsearFecha(valor, fecha), CObj(fecha), Nothing)
            Case TipoColumna.Texto : Return Convert.ToString(valor, Cultura)
            Case TipoColumna.Bit : Return Convert.ToInt64(valor, Cultura) <> 0
            Case TipoColumna.Binario : Return If(TypeOf valor Is Byte(), valor, System.Text.Encoding.UTF8.GetBytes(Convert.ToString(valor, Cultura)))
            Case Else : Return valor
        End Select
    End Function

#End Region

End Class
