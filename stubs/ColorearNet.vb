' Stand-in for UtilidadesNet.ColorearNet, the maker's colouring library (not to be had): a fixed
' colour set of its own, applied to the form.
Imports System.Data.OleDb

Namespace Global.UtilidadesNet

    Public Class ColorearNet

        Public Sub New(ByVal conexion As OleDbConnection, ByVal disco As String, ByVal proc As String, ByVal formulario As String)
        End Sub

        Public Function ObtenerColor_Barras() As Color
            Return Color.SteelBlue
        End Function

        Public Function Obtenercolorletra() As Color
            Return Color.Black
        End Function

        Public Function ObtenerColorPadre() As Color
            Return Color.WhiteSmoke
        End Function

        Public Function ObtenercolorHijo() As Color
            Return Color.White
        End Function

        Public Function ObtenerColor_Foco() As Color
            Return Color.LightYellow
        End Function

        Public Function ObtenercolorTextBox() As Color
            Return Color.White
        End Function

        Public Sub ColorearFormulario(ByVal formulario As Form)
            formulario.BackColor = ObtenerColorPadre()
            formulario.ForeColor = Obtenercolorletra()
        End Sub
    End Class

End Namespace
