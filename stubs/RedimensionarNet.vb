' Stand-in for UtilidadesNet.RedimensionarNet, the maker's resizing library (not to be had): fits
' a form and its controls to the primary screen's working area.
Imports System.Data.OleDb

Namespace Global.UtilidadesNet

    Public Class RedimensionarNet

        Public Sub New(ByVal conexion As OleDbConnection, ByVal disco As String, ByVal proc As String)
        End Sub

        Public Sub ObtenerDimensiones(ByRef ancho As Double, ByRef alto As Double)
            ancho = Screen.PrimaryScreen.WorkingArea.Width
            alto = Screen.PrimaryScreen.WorkingArea.Height
        End Sub

        ''' <summary>Scales the form and every control's bounds (and fonts when fuentes) from the first size to the second.</summary>
        Public Sub CambiarTamaño(ByVal formulario As Form, ByVal ancho As Double, ByVal alto As Double,
                                 ByVal anchoNuevo As Double, ByVal altoNuevo As Double, ByVal fuentes As Boolean)
            Dim fx As Double = anchoNuevo / ancho, fy As Double = altoNuevo / alto
            formulario.Size = New Size(CInt(anchoNuevo), CInt(altoNuevo))
            Escalar(formulario.Controls, fx, fy, fuentes)
        End Sub

        Private Sub Escalar(ByVal controles As Control.ControlCollection, ByVal fx As Double, ByVal fy As Double, ByVal fuentes As Boolean)
            For Each c As Control In controles
                c.SetBounds(CInt(c.Left * fx), CInt(c.Top * fy), CInt(c.Width * fx), CInt(c.Height * fy))
                If fuentes Then c.Font = New Font(c.Font.FontFamily, CSng(c.Font.Size * Math.Min(fx, fy)), c.Font.Style)
                Escalar(c.Controls, fx, fy, fuentes)
            Next
        End Sub
    End Class

End Namespace
