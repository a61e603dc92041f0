Imports System.Reflection
Imports Mono.Data.Sqlite

''' <summary>
''' What the tests share: a database made from Impresoras.sql (terminal T1 for disco C and proc P1,
''' active types 1 Cocina and 6 Tarjeta, inactive 3 Caja), the screen opened as a host opens it,
''' and the user's clicks.
''' </summary>
Public Module Ayuda

    Public Function Temporal(ByVal nombre As String) As String
        Return Path.Combine(Path.GetTempPath(), nombre)
    End Function

    Public Function Crear(ByVal ruta As String, Optional ByVal sql As String = "") As String
        File.Delete(ruta)
        Ejecutar(ruta, File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Impresoras.sql")) &
                 "insert into config values('C','P1'); insert into procesos values('CP1','T1');" &
                 "insert into tipo_impresora values(1,'Cocina','SI'),(6,'Tarjeta','SI'),(3,'Caja','NO');" & sql)
        Return ruta
    End Function

    Private Sub Ejecutar(ByVal ruta As String, ByVal sql As String)
        Using cn As New SqliteConnection("Data Source=" & ruta), orden As New SqliteCommand(sql, cn)
            cn.Open()
            orden.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>The rows of the query: fields joined by | and rows by ;.</summary>
    Public Function Consultar(ByVal ruta As String, ByVal sql As String) As String
        Dim filas As New List(Of String)
        Using cn As New SqliteConnection("Data Source=" & ruta), orden As New SqliteCommand(sql, cn)
            cn.Open()
            Using lector = orden.ExecuteReader()
                While lector.Read
                    filas.Add(String.Join("|", Enumerable.Range(0, lector.FieldCount).Select(Function(i) lector(i).ToString)))
                End While
            End Using
        End Using
        Return String.Join(";", filas)
    End Function

    ''' <summary>The screen as a host opens it, over an open connection of its own, shown.</summary>
    Public Function Abrir(ByVal ruta As String, Optional ByVal idioma As String = Utilidades.Constantes.Idioma_Ingles,
                          Optional ByVal migracion As Boolean = False) As frmPrincipal
        ' The connection is the OleDb stand-in compiled into Impresoras, so its type is not named here.
        Dim conexion = Activator.CreateInstance(GetType(frmPrincipal).Assembly.GetType("System.Data.OleDb.OleDbConnection"),
                                                "Provider=Microsoft.Jet.OLEDB.4.0; Persist Security Info=False;Data Source=" & ruta)
        conexion.Open()
        Dim pantalla As frmPrincipal = frmPrincipal.Instance(conexion, "C", "P1", idioma, migracion)
        pantalla.Show()
        Return pantalla
    End Function

    Public Function Buscar(Of T As Control)(ByVal formulario As Form, ByVal nombre As String) As T
        Return CType(formulario.Controls.Find(nombre, True)(0), T)
    End Function

    Public Function Rejilla(ByVal pantalla As Form) As DataGridView
        Return Buscar(Of DataGridView)(pantalla, "grid_impresora_zona")
    End Function

    Public Function Cabeceras(ByVal pantalla As Form) As String()
        Return Rejilla(pantalla).Columns.Cast(Of DataGridViewColumn).Select(Function(c) c.HeaderText).ToArray
    End Function

    Public Function Marcada(ByVal pantalla As Form, ByVal impresora As String, ByVal columna As Integer) As Boolean
        Return Celda(pantalla, impresora, columna).Style.BackColor = Color.Yellow
    End Function

    Private Function Celda(ByVal pantalla As Form, ByVal impresora As String, ByVal columna As Integer) As DataGridViewCell
        Return Rejilla(pantalla).Rows.Cast(Of DataGridViewRow).First(Function(f) f.Cells(0).Value = impresora).Cells(columna)
    End Function

    Public Sub Pulsar(ByVal boton As Button)
        Invocar(boton, "OnClick", EventArgs.Empty)
    End Sub

    Public Sub PulsarCelda(ByVal pantalla As Form, ByVal impresora As String, ByVal columna As Integer)
        Dim grid = Rejilla(pantalla)
        grid.CurrentCell = Celda(pantalla, impresora, columna)
        Invocar(grid, "OnCellClick", New DataGridViewCellEventArgs(columna, grid.CurrentCell.RowIndex))
    End Sub

    ''' <summary>Raises the control's event as a user's click does, hidden or not.</summary>
    Private Sub Invocar(ByVal control As Control, ByVal metodo As String, ByVal argumento As EventArgs)
        control.GetType().GetMethod(metodo, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, {argumento})
    End Sub

    ''' <summary>Answers the next modal window (dialog or message box) with respuesta, once it shows.</summary>
    Public Function Responder(ByVal respuesta As Action(Of Form)) As Timer
        Dim reloj As New Timer With {.Interval = 200}
        AddHandler reloj.Tick, Sub()
                                   Dim modal = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Modal)
                                   If modal IsNot Nothing Then
                                       reloj.Stop()
                                       respuesta(modal)
                                   End If
                               End Sub
        reloj.Start()
        Return reloj
    End Function

    Public Sub Esperar(ByVal milisegundos As Integer)
        Dim fin = Date.Now.AddMilliseconds(milisegundos)
        While Date.Now < fin
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
    End Sub
End Module
