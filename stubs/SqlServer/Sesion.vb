' Stand-in for Microsoft SQL Server: one client connection speaking TDS 7.4 (the subset that
' SqlClient uses: PRELOGIN without encryption, LOGIN7, SQL batches, RPC, attention).
Imports System.IO
Imports System.Net.Sockets
Imports System.Text

Public Class Sesion
    Private Const TamanoPaquete As Integer = 4096

    Private ReadOnly cliente As TcpClient
    Private ReadOnly red As NetworkStream
    Private ReadOnly catalogo As Catalogo
    Private motor As Motor

    Public Sub New(cliente As TcpClient, catalogo As Catalogo)
        Me.cliente = cliente
        Me.red = cliente.GetStream()
        Me.catalogo = catalogo
    End Sub

    Public Sub Atender()
        Try
            Do
                Dim tipo As Byte
                Dim mensaje = LeerMensaje(tipo)
                If mensaje Is Nothing Then Exit Do
                Select Case tipo
                    Case &H12 : ResponderPrelogin()
                    Case &H10 : ResponderLogin(mensaje)
                    Case &H1 : ResponderLote(mensaje)
                    Case &H3 : ResponderRpc(mensaje)
                    Case &H6
                        Dim r As New Respuesta
                        r.Done(&HFD, &H20, 0)
                        Enviar(r)
                    Case Else
                        Dim r As New Respuesta
                        r.Error(4002, $"Tipo de paquete TDS no soportado: {tipo}")
                        r.Done(&HFD, &H2, 0)
                        Enviar(r)
                End Select
            Loop
        Catch ex As IOException
        Catch ex As Exception
            ' Any other exception, such as a failed number conversion in Motor, ends the
            ' connection without an error token, unlike SQL Server, which reports the error and
            ' keeps the session.
            Console.Error.WriteLine(ex)
        Finally
            motor?.Dispose()
            cliente.Close()
        End Try
    End Sub

    ''' <summary>Reads packets up to the end of one message; Nothing when the client has gone.</summary>
    Private Function LeerMensaje(ByRef tipo As Byte) As Byte()
        Dim cuerpo As New MemoryStream
        Dim cabecera(7) As Byte
        Do
            If Not LeerExacto(cabecera) Then Return Nothing
            tipo = cabecera(0)
            Dim largo = (CInt(cabecera(2)) << 8) Or cabecera(3)
            Dim datos(largo - 9) As Byte
            If Not LeerExacto(datos) Then Return Nothing
            cuerpo.Write(datos, 0, datos.Length)
            If (cabecera(1) And 1) <> 0 Then Return cuerpo.ToArray()
        Loop
    End Function

    Private Function LeerExacto(buffer As Byte()) As Boolean
        Dim leidos = 0
        While leidos < buffer.Length
            Dim n = red.Read(buffer, leidos, buffer.Length - leidos)
            If n = 0 Then Return False
            leidos += n
        End While
        Return True
    End Function

    Private Sub Enviar(respuesta As Respuesta, Optional tipo As Byte = 4)
        Dim datos = respuesta.ToArray()
        Dim posicion = 0
        Dim numero As Byte = 1
        Do
            Dim trozo = Math.Min(TamanoPaquete - 8, datos.Length - posicion)
            Dim ultimo = posicion + trozo >= datos.Length
            Dim paquete(trozo + 7) As Byte
            paquete(0) = tipo
            paquete(1) = If(ultimo, CByte(1), CByte(0))
            paquete(2) = CByte((trozo + 8) >> 8)
            paquete(3) = CByte((trozo + 8) And &HFF)
            paquete(6) = numero
            Array.Copy(datos, posicion, paquete, 8, trozo)
            red.Write(paquete, 0, paquete.Length)
            posicion += trozo
            numero = CByte((numero + 1) And &HFF)
            If ultimo Then Exit Do
        Loop
    End Sub

    Private Sub ResponderPrelogin()
        ' VERSION, ENCRYPTION (2 = not supported), INSTOPT, THREADID, MARS, terminator.
        Dim opciones = New(Byte, Byte())() {
            (0, New Byte() {16, 0, 0, 0, 0, 0}),
            (1, New Byte() {2}),
            (2, New Byte() {0}),
            (3, New Byte() {0, 0, 0, 0}),
            (4, New Byte() {0})}
        Dim r As New Respuesta
        Dim desplazamiento = opciones.Length * 5 + 1
        For Each o In opciones
            r.Byte1(o.Item1)
            r.Byte1(CByte(desplazamiento >> 8)) : r.Byte1(CByte(desplazamiento And &HFF))
            r.Byte1(0) : r.Byte1(CByte(o.Item2.Length))
            desplazamiento += o.Item2.Length
        Next
        r.Byte1(&HFF)
        For Each o In opciones
            r.Bytes(o.Item2)
        Next
        Enviar(r)
    End Sub

    Private Sub ResponderLogin(login As Byte())
        ' Only the database name is read from LOGIN7. The user name and password are never
        ' checked, unlike SQL Server.
        Dim texto = Function(posicion As Integer) Encoding.Unicode.GetString(login, BitConverter.ToUInt16(login, posicion), BitConverter.ToUInt16(login, posicion + 2) * 2)
        Dim baseDatos = texto(68)
        Dim r As New Respuesta
        Try
            motor = catalogo.Abrir(baseDatos)
        Catch ex As ErrorSql
            r.Error(ex.Numero, ex.Message, 14)
            r.Done(&HFD, &H2, 0)
            Enviar(r)
            Return
        End Try
        r.EnvChange(1, baseDatos, "master")
        r.Byte1(&HE3) : r.Int16(8) : r.Byte1(7) : r.Byte1(5) : r.Bytes(Respuesta.Intercalacion) : r.Byte1(0)
        r.EnvChange(4, TamanoPaquete.ToString(), TamanoPaquete.ToString())
        ' LOGINACK: interface 1, TDS 7.4, program name, version 16.0.
        Dim nombre = Encoding.Unicode.GetBytes("Microsoft SQL Server")
        r.Byte1(&HAD) : r.Int16(1 + 4 + 1 + nombre.Length + 4)
        r.Byte1(1) : r.Bytes(New Byte() {&H74, 0, 0, 4})
        r.Byte1(CByte(nombre.Length \ 2)) : r.Bytes(nombre)
        r.Bytes(New Byte() {16, 0, 0, 0})
        r.Done(&HFD, 0, 0)
        Enviar(r)
    End Sub

    ''' <summary>Skips ALL_HEADERS at the start of a batch or RPC request.</summary>
    Private Shared Function SaltarCabeceras(datos As Byte()) As Integer
        Return CInt(BitConverter.ToUInt32(datos, 0))
    End Function

    Private Sub ResponderLote(datos As Byte())
        Dim inicio = SaltarCabeceras(datos)
        Dim sql = Encoding.Unicode.GetString(datos, inicio, datos.Length - inicio)
        Dim r As New Respuesta
        Try
            ' If a statement fails, no result from the earlier statements is sent and the later
            ' ones do not run, though earlier changes stay. SQL Server still sends the earlier
            ' results.
            Dim resultados = motor.EjecutarLote(sql, New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase))
            For Each resultado In resultados
                r.Resultado(resultado, &HFD)
            Next
            r.Done(&HFD, 0, 0)
        Catch ex As ErrorSql
            r.Error(ex.Numero, ex.Message)
            r.Done(&HFD, &H2, 0)
        End Try
        Enviar(r)
    End Sub

    Private Sub ResponderRpc(datos As Byte())
        Dim lector As New LectorRpc(datos, SaltarCabeceras(datos))
        Dim r As New Respuesta
        Try
            Dim nombre As String = Nothing
            Dim largo = lector.UInt16()
            If largo = &HFFFF Then
                Dim id = lector.UInt16()
                If id <> 10 Then Throw New ErrorSql($"Procedimiento de sistema {id} no soportado.")
                nombre = "sp_executesql"
            Else
                nombre = lector.Texto(largo)
            End If
            lector.UInt16() ' option flags
            Dim posicionales As New List(Of Object)
            Dim nombrados As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
            While lector.Quedan
                Dim parametro = lector.Texto(lector.Byte1())
                ' Status flags are skipped, so an output parameter is treated as input and its
                ' value is never sent back, unlike SQL Server.
                lector.Byte1() ' status flags
                Dim valor = lector.Valor()
                If parametro = "" Then posicionales.Add(valor) Else nombrados(parametro) = valor
            End While
            Dim resultados As List(Of Resultado)
            If nombre.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase) Then
                ' @stmt and @params come first, by position or by name.
                Dim sentencia = If(posicionales.Count > 0, posicionales(0), nombrados("@stmt"))
                ' The @params declarations are dropped, so values keep the types they arrived with
                ' instead of being converted to the declared ones as SQL Server does.
                nombrados.Remove("@stmt") : nombrados.Remove("@params")
                resultados = motor.EjecutarLote(CStr(sentencia), nombrados)
            Else
                resultados = motor.EjecutarProcedimiento(nombre, posicionales, nombrados)
            End If
            For Each resultado In resultados
                r.Resultado(resultado, &HFF)
            Next
            ' The return status is always 0 here, unlike SQL Server, which sends the value of the
            ' procedure's RETURN statement.
            r.Byte1(&H79) : r.Int32(0)
            r.Done(&HFE, 0, 0)
        Catch ex As ErrorSql
            r.Error(ex.Numero, ex.Message)
            r.Done(&HFE, &H2, 0)
        End Try
        Enviar(r)
    End Sub

End Class

''' <summary>Reads the parameters of an RPC request.</summary>
Public Class LectorRpc
    Private ReadOnly datos As Byte()
    Private posicion As Integer

    Public Sub New(datos As Byte(), inicio As Integer)
        Me.datos = datos
        Me.posicion = inicio
    End Sub

    Public ReadOnly Property Quedan As Boolean
        Get
            ' A batch of several RPCs is separated by &H80 or &HFF; only the first is read.
            Return posicion < datos.Length AndAlso datos(posicion) <> &H80 AndAlso datos(posicion) <> &HFF
        End Get
    End Property

    Public Function Byte1() As Byte
        posicion += 1
        Return datos(posicion - 1)
    End Function

    Public Function UInt16() As Integer
        posicion += 2
        Return BitConverter.ToUInt16(datos, posicion - 2)
    End Function

    Private Function Leer(n As Integer) As Byte()
        Dim b(n - 1) As Byte
        Array.Copy(datos, posicion, b, 0, n)
        posicion += n
        Return b
    End Function

    Public Function Texto(caracteres As Integer) As String
        Return Encoding.Unicode.GetString(Leer(caracteres * 2))
    End Function

    ''' <summary>PLP value: total length, then chunks ending with a zero-length one.</summary>
    Private Function Plp() As Byte()
        Dim total = BitConverter.ToUInt64(Leer(8), 0)
        If total = &HFFFFFFFFFFFFFFFFUL Then Return Nothing
        Dim salida As New MemoryStream
        Do
            Dim trozo = CInt(BitConverter.ToUInt32(Leer(4), 0))
            If trozo = 0 Then Exit Do
            salida.Write(Leer(trozo), 0, trozo)
        Loop
        Return salida.ToArray()
    End Function

    ''' <summary>TYPE_INFO followed by the value, for the types SqlClient infers.</summary>
    Public Function Valor() As Object
        Dim tipo = Byte1()
        Select Case tipo
            Case &H26, &H68, &H6D, &H6F, &H24 ' INTN, BITN, FLTN, DATETIMN, GUIDN
                Byte1()
                Dim largo = Byte1()
                If largo = 0 Then Return Nothing
                Dim b = Leer(largo)
                Select Case tipo
                    Case &H26
                        Select Case largo
                            Case 1 : Return CLng(b(0))
                            Case 2 : Return CLng(BitConverter.ToInt16(b, 0))
                            Case 4 : Return CLng(BitConverter.ToInt32(b, 0))
                            Case Else : Return BitConverter.ToInt64(b, 0)
                        End Select
                    Case &H68 : Return b(0) <> 0
                    Case &H6D : Return If(largo = 4, CDbl(BitConverter.ToSingle(b, 0)), BitConverter.ToDouble(b, 0))
                    Case &H24 : Return New Guid(b).ToString()
                    Case Else
                        If largo = 4 Then Return New DateTime(1900, 1, 1).AddDays(BitConverter.ToUInt16(b, 0)).AddMinutes(BitConverter.ToUInt16(b, 2))
                        Return New DateTime(1900, 1, 1).AddDays(BitConverter.ToInt32(b, 0)).AddMilliseconds(Math.Round(BitConverter.ToUInt32(b, 4) * 10 / 3.0))
                End Select
            Case &H6A, &H6C ' DECIMALN, NUMERICN
                Byte1()
                Byte1()
                Dim escala = Byte1()
                Dim largo = Byte1()
                If largo = 0 Then Return Nothing
                Dim b = Leer(largo)
                Dim magnitud As Decimal = 0
                For i = largo - 1 To 1 Step -1
                    magnitud = magnitud * 256 + b(i)
                Next
                magnitud /= CDec(Math.Pow(10, escala))
                ' Decimal and numeric arguments become Double, so digits beyond its precision are
                ' lost, unlike SQL Server, which keeps the exact value.
                Return CDbl(If(b(0) = 1, magnitud, -magnitud))
            Case &HE7, &HEF, &HA7, &HAF, &HA5, &HAD ' NVARCHAR, NCHAR, VARCHAR, CHAR, VARBINARY, BINARY
                Dim maximo = UInt16()
                Dim esTexto = tipo <> &HA5 AndAlso tipo <> &HAD
                If esTexto Then Leer(5)
                Dim b As Byte()
                If maximo = &HFFFF Then
                    b = Plp()
                Else
                    Dim largo = UInt16()
                    b = If(largo = &HFFFF, Nothing, Leer(largo))
                End If
                If b Is Nothing OrElse Not esTexto Then Return b
                Return If(tipo = &HE7 OrElse tipo = &HEF, Encoding.Unicode.GetString(b), Encoding.Latin1.GetString(b))
            Case Else
                Throw New ErrorSql($"Tipo de parámetro TDS no soportado: 0x{tipo:X2}")
        End Select
    End Function
End Class
