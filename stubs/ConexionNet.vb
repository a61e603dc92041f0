' Stand-in for UtilidadesNet.ConexionNet, the maker's database helper library (not to be had):
' runs the screen's SQL through the OleDbConnection stand-in.
Imports System.Data.OleDb

Namespace Global.UtilidadesNet

    Public Class ConexionNet
        Public _conexion As OleDbConnection

        Public Sub New(ByVal conexion As OleDbConnection)
            _conexion = conexion
        End Sub

        ''' <summary>Opens the program's own database file, beside the executable.</summary>
        Public Shared Function AbrirConexion() As ConexionNet
            Dim conexion As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Persist Security Info=False;Data Source=" & Application.StartupPath & Constantes.LENGUAJEBD)
            conexion.Open()
            Return New ConexionNet(conexion)
        End Function

        Public Function ConsultaBD_DataTableReader(ByVal sql As String) As DataTableReader
            Dim tabla As New DataTable
            Using lector = _conexion.Comando(sql).ExecuteReader()
                tabla.Load(lector)
            End Using
            Return tabla.CreateDataReader()
        End Function

        ''' <summary>Runs the statement and returns the rows affected.</summary>
        Public Function GrabacionBD(ByVal sql As String) As Integer
            Return _conexion.Comando(sql).ExecuteNonQuery()
        End Function

        ''' <summary>INSERT INTO tabla VALUES (valores); the other arguments are not used here.</summary>
        Public Function Insert_BD_Local(ByVal tabla As String, ByVal valores As String, ByVal campos As String,
                                        ByVal avisar As Boolean, ByVal extra As String) As Integer
            Return GrabacionBD("INSERT INTO " & tabla & " VALUES (" & valores & ")")
        End Function

        ''' <summary>DELETE FROM tabla WHERE condicion; the other arguments are not used here.</summary>
        Public Function Delete_BD_Local(ByVal tabla As String, ByVal campos As String, ByVal avisar As Boolean,
                                        ByVal condicion As String) As Integer
            Return GrabacionBD("DELETE FROM " & tabla & " WHERE " & condicion)
        End Function
    End Class

End Namespace
