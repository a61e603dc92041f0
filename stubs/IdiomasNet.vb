' Stand-in for UtilidadesNet.IdiomasNet, the maker's translation library (not to be had): replaces
' texts by their rows in table traducciones (texto, traduccion).
Imports System.Data.OleDb

Namespace Global.UtilidadesNet

    Public Class IdiomasNet

        Public Sub TraducirFormulario(ByVal conexion As OleDbConnection, ByVal formulario As Form)
            Dim traducciones As New Dictionary(Of String, String)
            Dim rs As DataTableReader = New ConexionNet(conexion).ConsultaBD_DataTableReader("select texto, traduccion from traducciones")
            While rs.Read
                traducciones(rs("texto")) = rs("traduccion")
            End While
            rs.Close()
            Traducir(formulario, traducciones)
        End Sub

        Private Sub Traducir(ByVal control As Control, ByVal traducciones As Dictionary(Of String, String))
            If traducciones.ContainsKey(control.Text) Then control.Text = traducciones(control.Text)
            For Each hijo As Control In control.Controls
                Traducir(hijo, traducciones)
            Next
        End Sub
    End Class

End Namespace
