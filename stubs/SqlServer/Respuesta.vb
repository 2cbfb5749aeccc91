' Stand-in for Microsoft SQL Server: the TDS tokens of a response (COLMETADATA, ROW, DONE,
' RETURNSTATUS, ERROR, ENVCHANGE).
Imports System.IO
Imports System.Text

Public Enum TipoColumna
    Entero
    EnteroLargo
    Bit
    Fecha
    Real
    Texto
    Binario
End Enum

Public Class Columna
    Public Property Nombre As String
    Public Property Tipo As TipoColumna
End Class

''' <summary>One statement's outcome: a result set (Columnas set) or a row count.</summary>
Public Class Resultado
    Public Property Columnas As List(Of Columna)
    Public Property Filas As New List(Of Object())
    Public Property FilasAfectadas As Integer
End Class

Public Class Respuesta
    ''' <summary>SQL_Latin1_General_CP1_CI_AS.</summary>
    Public Shared ReadOnly Intercalacion As Byte() = {&H9, &H4, &HD0, &H0, &H34}

    Private ReadOnly datos As New MemoryStream

    Public Function ToArray() As Byte()
        Return datos.ToArray()
    End Function

    Public Sub Byte1(b As Byte)
        datos.WriteByte(b)
    End Sub

    Public Sub Bytes(b As Byte())
        datos.Write(b, 0, b.Length)
    End Sub

    Public Sub Int16(v As Integer)
        Bytes(BitConverter.GetBytes(CUShort(v)))
    End Sub

    Public Sub Int32(v As Integer)
        Bytes(BitConverter.GetBytes(v))
    End Sub

    Private Sub BVarchar(texto As String)
        Byte1(CByte(texto.Length))
        Bytes(Encoding.Unicode.GetBytes(texto))
    End Sub

    Public Sub EnvChange(tipo As Byte, nuevo As String, anterior As String)
        Byte1(&HE3)
        Int16(3 + 2 * (nuevo.Length + anterior.Length))
        Byte1(tipo)
        BVarchar(nuevo)
        BVarchar(anterior)
    End Sub

    Public Sub Done(token As Byte, estado As Integer, filas As Long)
        Byte1(token)
        Int16(estado)
        Int16(&HC1)
        Bytes(BitConverter.GetBytes(filas))
    End Sub

    Public Sub [Error](numero As Integer, mensaje As String, Optional clase As Byte = 16)
        Dim servidor = "SolnoTiaSqlStandIn"
        Byte1(&HAA)
        Int16(4 + 1 + 1 + 2 + mensaje.Length * 2 + 1 + servidor.Length * 2 + 1 + 4)
        Int32(numero)
        Byte1(1)
        Byte1(clase)
        Int16(mensaje.Length)
        Bytes(Encoding.Unicode.GetBytes(mensaje))
        BVarchar(servidor)
        ' The procedure name is always empty and the line number always 1, unlike SQL Server,
        ' which names the procedure and the failing line.
        BVarchar("")
        Int32(1)
    End Sub

    ''' <summary>
    ''' A result set with its DONE (DONEINPROC inside a procedure), or a row count; a final DONE
    ''' always follows, so each is marked as having more after it.
    ''' </summary>
    Public Sub Resultado(resultado As Resultado, token As Byte)
        Dim estado = &H10 Or &H1
        If resultado.Columnas Is Nothing Then
            Done(token, estado, resultado.FilasAfectadas)
            Return
        End If
        Byte1(&H81)
        Int16(resultado.Columnas.Count)
        For Each columna In resultado.Columnas
            Int32(0)
            Int16(&H1)
            Select Case columna.Tipo
                Case TipoColumna.Entero : Byte1(&H26) : Byte1(4)
                Case TipoColumna.EnteroLargo : Byte1(&H26) : Byte1(8)
                Case TipoColumna.Bit : Byte1(&H68) : Byte1(1)
                Case TipoColumna.Fecha : Byte1(&H6F) : Byte1(8)
                Case TipoColumna.Real : Byte1(&H6D) : Byte1(8)
                ' Every text column is described as nvarchar(max) and every binary one as
                ' varbinary(max), whatever its declared length, unlike SQL Server.
                Case TipoColumna.Texto : Byte1(&HE7) : Int16(&HFFFF) : Bytes(Intercalacion)
                Case TipoColumna.Binario : Byte1(&HA5) : Int16(&HFFFF)
            End Select
            BVarchar(columna.Nombre)
        Next
        For Each fila In resultado.Filas
            Byte1(&HD1)
            For i = 0 To fila.Length - 1
                Valor(resultado.Columnas(i).Tipo, fila(i))
            Next
        Next
        Done(token, estado, resultado.Filas.Count)
    End Sub

    Private Sub Valor(tipo As TipoColumna, valor As Object)
        Dim plp = tipo = TipoColumna.Texto OrElse tipo = TipoColumna.Binario
        If valor Is Nothing Then
            If plp Then Bytes(BitConverter.GetBytes(&HFFFFFFFFFFFFFFFFUL)) Else Byte1(0)
            Return
        End If
        Select Case tipo
            Case TipoColumna.Entero : Byte1(4) : Int32(CInt(valor))
            Case TipoColumna.EnteroLargo : Byte1(8) : Bytes(BitConverter.GetBytes(CLng(valor)))
            Case TipoColumna.Bit : Byte1(1) : Byte1(If(CBool(valor), CByte(1), CByte(0)))
            Case TipoColumna.Real : Byte1(8) : Bytes(BitConverter.GetBytes(CDbl(valor)))
            Case TipoColumna.Fecha
                Dim fecha = CDate(valor)
                Dim base = New DateTime(1900, 1, 1)
                Byte1(8)
                Int32(CInt((fecha.Date - base).TotalDays))
                Bytes(BitConverter.GetBytes(CUInt(Math.Round(fecha.TimeOfDay.TotalMilliseconds * 3 / 10.0))))
            Case Else
                Dim b = If(tipo = TipoColumna.Texto, Encoding.Unicode.GetBytes(CStr(valor)), DirectCast(valor, Byte()))
                Bytes(BitConverter.GetBytes(CULng(b.Length)))
                If b.Length > 0 Then
                    Int32(b.Length)
                    Bytes(b)
                End If
                Int32(0)
        End Select
    End Sub
End Class

Public Class ErrorSql
    Inherits Exception

    Public ReadOnly Property Numero As Integer

    Public Sub New(mensaje As String, Optional numero As Integer = 50000)
        MyBase.New(mensaje)
        Me.Numero = numero
    End Sub
End Class
