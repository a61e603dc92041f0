Imports System.Data.OleDb
Imports UtilidadesNet

''' <summary>
''' Pregunta el tipo de una impresora que se registra: 1 = DIN A4, 2 = tickets.
''' </summary>
Public Class frmSelTipoImpresora

    ''' <summary>Tipo elegido al aceptar: 1 = DIN A4, 2 = tickets.</summary>
    Public tipo As Integer = 2

    Public Sub New(ByVal conexion As OleDbConnection, ByVal disco As String, ByVal proc As String,
                   ByVal posicion As Point, ByVal tamaño As Size)
        InitializeComponent()
        Dim Colorear As New ColorearNet(conexion, disco, proc, Reflection.Assembly.GetExecutingAssembly.GetName().Name & "." & Me.GetType.ToString)
        Colorear.ColorearFormulario(Me)
        Me.Location = posicion
        Me.Size = tamaño
    End Sub

    Private Sub bt_aceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_aceptar.Click
        tipo = IIf(rbA4.Checked, 1, 2)
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub bt_cancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_cancelar.Click
        Me.Close()
    End Sub
End Class
