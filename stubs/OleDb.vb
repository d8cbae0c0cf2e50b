' Stand-in for the Jet OLE DB provider (System.Data.OleDb with Microsoft.Jet.OLEDB.4.0), which is not
' here: the adapter and command builder the programs call, over the SQLite file that the connection
' string's Data Source names, through Mono.Data.Sqlite.
Imports System.Data.Common
Imports System.IO
Imports Mono.Data.Sqlite

Namespace OleDb

    Public Class OleDbDataAdapter
        Inherits DbDataAdapter

        Public Sub New(ByVal SeleccionSQL As String, ByVal Conexion As String)
            Dim Archivo As String = Conexion.Split(";"c).First(Function(Parte) Parte.Trim.StartsWith("Data Source=", StringComparison.OrdinalIgnoreCase))
            Archivo = Archivo.Substring(Archivo.IndexOf("="c) + 1).Trim.Replace("\"c, Path.DirectorySeparatorChar)
            SelectCommand = New SqliteCommand(SeleccionSQL, New SqliteConnection("Data Source=" & Archivo))
        End Sub
    End Class

    Public Class OleDbCommandBuilder
        Inherits DbCommandBuilder

        Public Sub New(ByVal Adaptador As OleDbDataAdapter)
            DataAdapter = Adaptador
        End Sub

        Protected Overrides Sub ApplyParameterInfo(ByVal Parametro As DbParameter, ByVal Fila As DataRow, ByVal Tipo As StatementType, ByVal EnWhere As Boolean)
        End Sub

        Protected Overrides Function GetParameterName(ByVal Ordinal As Integer) As String
            Return "@param" & Ordinal
        End Function

        Protected Overrides Function GetParameterName(ByVal Columna As String) As String
            Return "@" & Columna
        End Function

        Protected Overrides Function GetParameterPlaceholder(ByVal Ordinal As Integer) As String
            Return GetParameterName(Ordinal)
        End Function

        Protected Overrides Sub SetRowUpdatingHandler(ByVal Adaptador As DbDataAdapter)
        End Sub
    End Class

End Namespace
