' Shows a grid with one row per installed Windows printer and one column per active printer type,
' and records which printer serves each type for the current terminal. Either constructor opens
' the data connection, reads the database name and calls lanzarPrincipal to build, colour, resize
' and translate the controls. The Load event then calls PantallaInicial, which finds the terminal
' key, builds the columns and then the rows, and paints the linked cells yellow. A cell click adds
' or removes a link in TarifasImpresoras, registering the printer in
' RELACION_TERMINALES_IMPRESORAS if needed, and every change clears the grid and rebuilds it
' through PantallaInicial. A single shared instance is handed out by Instance and cleared whenever
' the form closes.
Imports System.Drawing.Printing
Imports System.Data.OleDb
Imports System.IO
Imports UtilidadesNet

Public Class frmPrincipal
    '***********************Conexiones de Base de Datos *******************
    Private conexionn As ConexionNet


    ''' <summary>
    ''' Terminal key returned by ObtenerTerminal; PantallaInicial fills it, and every procdisco
    ''' filter and insert in the form uses it.
    ''' </summary>
    Dim terminalProc As String = ""
    Dim nombreImpresora As String
    Dim codigoimpresora As String
    Dim Zidimpresora As Integer
    Dim Zzona As Integer
    Dim ZTipoImpresora As Integer
    Dim ZOperador As Integer
    Dim impresoraCG As Integer
    Dim impresoraFactura As Integer
    Dim impresoraTarjeta As Integer
    Dim impresoraCaja As Integer
    Dim impresoraCierre As Integer
    Dim Zzona2 As Integer

    ''' <summary>
    ''' Gate for rellena_impresoras: the grid is filled with installed printers only while this is
    ''' empty, and impresoras_utilizadas resets it to empty first.
    ''' </summary>
    Dim accion As String = ""
    Dim entrada_impresiones As String = ""
    Dim salida_impresiones As String = ""
    Dim cod_operador As String = ""
    Dim dir_plano As String = ""
    Dim menu_principal As String = ""
    Dim servav As String = ""
    Dim cabecera As String = ""
    Dim linea As String = ""
    Dim servidor As String = ""
    Dim servador As String = ""
    Dim opcion As String = ""

    Dim flag As Integer = 0
    Dim longitud As Integer
    Dim longitud2 As Integer
    Dim longitud3 As Integer
    ''' <summary>
    ''' Shared by the marking loop and the cell click; the click reads it from the column Name,
    ''' which cargarcolumnasimpresoras sets to the type code.
    ''' </summary>
    Dim codTipoImpresora As Integer

    '**********************Idiomas ********
    Dim idiomastr As String
    Dim oIdioma As UtilidadesNet.IdiomasNet
    Dim proc_disco As String


    '*******************************************Cabecera***************************
    Public color_padre As Color
    Public color_hijo As Color
    ''' <summary>
    ''' Objeto redimensionarNet para el formulario
    ''' </summary>
    ''' <remarks></remarks>
    Private redimensionar As RedimensionarNet
    Dim Colorear As ColorearNet
    Dim proyecto As String
    Dim proceso As String
    Dim anchoInicial As Double
    Dim altoInicial As Double

    ''' <summary>
    ''' Upper-cased file name of the data source without its extension; cargarcolumnasimpresoras
    ''' checks it for "CCPLUS".
    ''' </summary>
    Dim nombreBD As String
    Dim colorLetraPadre, colorFondoBarras As Color

    '**************************conexiones************
    Dim CN As OleDbConnection
    ''' <summary>
    ''' Built by AbroConexionInformes but never opened there.
    ''' </summary>
    Dim CnInformes As OleDbConnection

    ''' <summary>
    ''' When True, the Load handler hides the visor and delete buttons and shows the last-step
    ''' labels.
    ''' </summary>
    Public VieneDeMigracion As Boolean = False

    '*************************CONSTRUCTOR************************************'
    '************************************************************************'

    ''' <summary>
    ''' Constructor del formulario con parámetros.
    ''' </summary>
    ''' <remarks>Constructor con parámetros</remarks>
    Public Sub New(ByVal conexion As OleDbConnection, ByVal disco As String, _
                   ByVal proc As String, ByVal idiomaTrad As String, Optional ByVal _vieneDemigracion As Boolean = False)


        Me.CN = conexion
        ' Wraps the supplied connection so the query and write helpers of ConexionNet can be used
        ' on it.
        conexionn = New ConexionNet(Me.CN)
        proyecto = disco
        proceso = proc
        VieneDeMigracion = _vieneDemigracion

        ' The colouring helper is keyed by the assembly name plus the form's type name, so each
        ' form gets its own stored colours.
        Colorear = New UtilidadesNet.ColorearNet(Me.CN, proyecto, proceso, Reflection.Assembly.GetExecutingAssembly.GetName().Name & "." & Me.GetType.ToString)
        redimensionar = New UtilidadesNet.RedimensionarNet(CN, proyecto, proceso)
        idiomastr = idiomaTrad
        proc_disco = proyecto & proceso

        ' nombreBD must be set here, before Load, because cargarcolumnasimpresoras reads it when
        ' the grid is built.
        AbroConexionInformes()

        'obtengo el nombre de la bd para saber si es posible editar los precios
        nombreBD = obtenerNombreBD()
        ' Controls exist only after this call, since lanzarPrincipal runs InitializeComponent.
        lanzarPrincipal()
    End Sub

    Public Sub New()

        MyBase.New()
        ' Reads disk and processor from the config table first, because the resize and colour
        ' helpers below need both values.
        ObtenerDisco_Procesador(proyecto, proceso)
        conexionn = ConexionNet.AbrirConexion
        Me.CN = conexionn._conexion
        redimensionar = New UtilidadesNet.RedimensionarNet(CN, proyecto, proceso)
        Colorear = New UtilidadesNet.ColorearNet(CN, proyecto, proceso, Reflection.Assembly.GetExecutingAssembly.GetName().Name & "." & Me.GetType.ToString)
        proc_disco = proyecto & proceso
        AbroConexionInformes()

        'obtengo el nombre de la bd para saber si es posible editar los precios
        nombreBD = obtenerNombreBD()
        ' With no language passed, English is assumed, so TraducirControles skips translation.
        idiomastr = Utilidades.Constantes.Idioma_Ingles
        lanzarPrincipal()
    End Sub


    Private Sub frmPrincipal_load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' The wrapper is rebuilt on the current CN before any grid query runs.
        conexionn = New ConexionNet(CN)
        PantallaInicial()
        LineaHorizontal1.ColorLinea = Colorear.ObtenerColor_Barras
        If VieneDeMigracion Then
            Me.btnVisor.Visible = False
            Me.btnEliminar.Visible = False
            lblUltimoPaso.Visible = True
            lblSeleccione.Visible = True
        End If
    End Sub

    Sub PantallaInicial()
        frVisor.Visible = False
        terminalProc = ObtenerTerminal()
        Me.bt_salir.Visible = True

        ' Puts the lower separator 20 pixels above the bottom of the screen's working area; with a
        ' working height of 1040 and a separator 10 high, Top becomes 1010.
        SeparacionInferior.Top = Windows.Forms.Screen.PrimaryScreen.WorkingArea.Height - SeparacionInferior.Size.Height - 20
        Me.Label2.Left = Me.PictureBox2.Left + Me.PictureBox2.Width
        ' **********************CARGAR IMPRESORAS EN EL GRID *******************
        '***********************************************************************
        Me.cargarcolumnasimpresoras()
        ' Columns must exist before this call, because rows are marked by matching a type name
        ' against column header text.
        Me.impresoras_utilizadas()


    End Sub

    ' FUNCIONES DE DESARROLLO
    Private Sub rellena_impresoras()
        ' Removes rows one at a time until the grid is empty, so stale rows do not survive a
        ' rebuild.
        While Me.grid_impresora_zona.Rows.Count > 0
            Me.grid_impresora_zona.Rows.RemoveAt(0)
        End While
        If accion = "" Then
            For Each i As String In PrinterSettings.InstalledPrinters
                With Me.grid_impresora_zona.Rows
                    .Add(New Object() {i})
                End With
            Next
        End If
    End Sub

    ''' <summary>
    ''' Marca en el grid los tipos de impresora relacionados con cada impresora
    ''' </summary>
    Public Sub impresoras_utilizadas()
        ' Rebuilds the rows, then paints each cell whose printer is linked to that column's type
        ' for this terminal.
        Dim filas, fila As Integer
        Dim nombreFila As String
        Dim marcada As String = ""
        Dim columnas As Integer
        accion = ""
        rellena_impresoras()
        filas = grid_impresora_zona.RowCount
        columnas = grid_impresora_zona.ColumnCount
        Dim nombreTipo As String
        For fila = 0 To filas - 1
            nombreFila = grid_impresora_zona.Rows(fila).Cells(0).Value.ToString
            ' The query does not depend on the row, so it runs once per printer row and returns
            ' every relation of the terminal; the left join leaves codtipoimp null for printers
            ' with no type link.
            Dim consulta As String = "select r.nombre, r.codimpresora, t.codtipoimp from RELACION_TERMINALES_IMPRESORAS r left join TarifasImpresoras t on t.codimp = r.relacionZona and t.procdisco = r.procdisco where r.procdisco='" & terminalProc & "'"
            Dim rs As DataTableReader = conexionn.ConsultaBD_DataTableReader(consulta)
            While rs.Read
                nombreImpresora = rs("nombre")
                codigoimpresora = rs("codimpresora")
                ' A null type becomes 0, and a type of 0 is never marked.
                codTipoImpresora = IIf(IsDBNull(rs("codtipoimp")), "0", rs("codtipoimp"))
                If nombreFila = codigoimpresora And codTipoImpresora <> 0 Then
                    Dim consultaTipo As String = "select nombre from tipo_impresora where codigo=" & codTipoImpresora & ""
                    Dim rsTipo As DataTableReader = conexionn.ConsultaBD_DataTableReader(consultaTipo)
                    ' nombreTipo keeps its previous value when the type code has no row in
                    ' tipo_impresora.
                    If rsTipo.Read Then nombreTipo = rsTipo("nombre")
                    rsTipo.Close()
                    For col As Integer = 1 To columnas - 1
                        If grid_impresora_zona.Columns(col).HeaderText = nombreTipo Then
                            ' The cell stays empty; only the yellow background shows the link.
                            grid_impresora_zona.Rows(fila).Cells(col).Value = ""
                            grid_impresora_zona.Rows(fila).Cells(col).Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                            grid_impresora_zona.Rows(fila).Cells(col).Style.BackColor = Color.Yellow
                            marcada = ""
                        End If
                    Next
                End If
            End While
            rs.Close()
        Next
        ' Row height is raised to 40 only when the grid has more than one row.
        If grid_impresora_zona.Rows.Count > 1 Then
            For Each filaGrid As DataGridViewRow In grid_impresora_zona.Rows
                filaGrid.Height = 40
            Next
        End If
    End Sub

    ''' <summary>
    ''' Obtiene el terminal del disco y procesador
    ''' </summary>
    Public Function ObtenerTerminal() As String
        ' Returns the terminal stored in procesos for this disk plus processor, or an empty string
        ' when there is no row or the value is null.
        Dim retorno As String = ""
        Dim rs As DataTableReader = conexionn.ConsultaBD_DataTableReader("select terminal from procesos where procdisco='" & proyecto & proceso & "'")
        If rs.Read Then retorno = IIf(IsDBNull(rs("terminal")), "", rs("terminal"))
        rs.Close()
        Return retorno
    End Function


    Private Sub bt_salir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_salir.Click
        ' Clearing the shared instance lets the next Instance call build a new form.
        frmPrincipal.m_instancia = Nothing
        Me.Close()
    End Sub


    ' al hacer click 
    Private Sub bt_cancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        PantallaInicial()
    End Sub
    Private Sub bt_cancelar_Click1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        PantallaInicial()

    End Sub

    ' cargar columnasq
    Public Sub cargarcolumnasimpresoras()
        Dim Nombre_impresora As String = "impresora"
        Dim id As Integer = 0, cont As Integer = 0

        Dim Sql As String = "Select nombre,codigo from tipo_impresora where activo='SI' order by codigo"
        ' Column 0 is named "0" and holds printer names; the type columns that follow are named by
        ' their type code, which the cell click converts back to a number.
        grid_impresora_zona.Columns.Add(id, Nombre_impresora)

        Dim rs As DataTableReader = conexionn.ConsultaBD_DataTableReader(Sql)

        While rs.Read
            ' Type code 6 is left out when the database name contains "CCPLUS"; both conditions
            ' are always evaluated because the operator is And.
            If nombreBD.Contains("CCPLUS") And rs("codigo") = 6 Then
                ' no añade las impresoras tarjeta en ccplus
            Else
                Nombre_impresora = rs("nombre")
                id = rs("codigo")
                grid_impresora_zona.Columns.Add(id, Nombre_impresora)
                cont = cont + 1
            End If
        End While
        rs.Close()
        ' autoajusta el ancho de las columnas con la propiedad width
        For i As Integer = 0 To grid_impresora_zona.ColumnCount - 1
            If i = 0 Then
                ' The name column takes 35 percent of the grid width and each type column 10
                ' percent; for a grid 1000 wide that gives 350 and 100.
                grid_impresora_zona.Columns(i).Width = grid_impresora_zona.Width * 35 / 100
            Else
                grid_impresora_zona.Columns(i).Width = grid_impresora_zona.Width * 10 / 100
            End If

        Next

    End Sub

    ''' <summary>
    ''' Clicking a cell of a type column toggles the link between the row's printer and the column's
    ''' type for this terminal; the printer name column links nothing. An existing link is deleted;
    ''' otherwise the type is first taken from any other printer on this terminal and then linked to
    ''' this one.
    ''' </summary>
    Private Sub grid_impresora_zona_Click(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grid_impresora_zona.CellClick

        ' Ignores header clicks (row -1) and the printer name column (index 0).
        If e.RowIndex > -1 And e.ColumnIndex > 0 Then
            Dim terminal As String
            Dim impresora As String
            Dim sql As String = ""

            Dim row As Integer = e.RowIndex
            Dim col As Integer = grid_impresora_zona.CurrentCell.ColumnIndex
            Dim codImpresora As Integer
            terminal = grid_impresora_zona.Rows(row).Cells(0).Value.ToString
            Dim consult As String = "select codigo from terminales where nombre='" & Replace(terminal, "'", "''") & "' " & _
                                            "and disco = '" & terminalProc & "'"
            Dim datar As DataTableReader
            datar = conexionn.ConsultaBD_DataTableReader(consult)
            ' If several terminal rows share the name, the last one read wins; with none,
            ' codImpresora stays 0.
            While datar.Read
                codImpresora = datar("codigo")
            End While
            datar.Close()

            impresora = grid_impresora_zona.Columns(col).HeaderText

            codTipoImpresora = Me.grid_impresora_zona.Columns(col).Name

            Dim ZSqlTarifas As String = "SELECT * FROM TarifasImpresoras where codimp = " & codImpresora & " and codtipoimp = " & codTipoImpresora & _
                                            " and procdisco = '" & terminalProc & "'"
            Dim datarTarifas As DataTableReader
            datarTarifas = conexionn.ConsultaBD_DataTableReader(ZSqlTarifas)

            ' An existing link for this printer, type and terminal means the click removes it.
            If datarTarifas.Read Then

                conexionn.Delete_BD_Local("TarifasImpresoras", "", False, "codimp = " & codImpresora & " and codtipoimp = " & codTipoImpresora & _
                                            " and procdisco = '" & terminalProc & "'")

            Else

                ' A type serves only one printer per terminal, so any link of this type on the
                ' terminal is deleted before the new one is added.
                Dim ZSqlTipo As String = "SELECT * FROM TarifasImpresoras where codtipoimp = " & codTipoImpresora & _
                                            " and procdisco = '" & terminalProc & "'"
                Dim data2 As DataTableReader
                data2 = conexionn.ConsultaBD_DataTableReader(ZSqlTipo)

                If data2.Read Then
                    conexionn.Delete_BD_Local("TarifasImpresoras", "", False, " codtipoimp = " & codTipoImpresora & _
                                           " and procdisco = '" & terminalProc & "'")
                End If

                ' A printer not yet registered is first asked its type, then gets a new relation
                ' number and a row in RELACION_TERMINALES_IMPRESORAS before its link is inserted.
                If Not ComprobarSiExiste(terminal) Then
                    ' Default type 2 produces 'TICKET' below; only a dialog closed with OK and a
                    ' type of 1 produces 'A4'.
                    Dim tipo As Integer = 2
                    ' Centres the 627 by 298 dialog on the form: 314 and 149 are about half its
                    ' width and height.
                    Dim formulari As New frmSelTipoImpresora(CN, proyecto, proceso, New Point(Me.Width / 2 - 314, Me.Height / 2 - 149), New System.Drawing.Size(627, 298))
                    If formulari.ShowDialog() = Windows.Forms.DialogResult.OK Then
                        tipo = formulari.tipo
                    End If
                    ' Replaces the code read from terminales with a new relation number, which is
                    ' also used for the link inserted below.
                    codImpresora = ObtenerNumeroRelacion()
                    sql = "" & codImpresora & ""
                    sql = sql & ",'" & Replace(terminal, "'", "''") & "'"
                    sql = sql & ",'" & Replace(terminal, "'", "''") & "'"
                    ' Stores 'SI' only when the clicked type column is headed "ORIGEN", in any
                    ' letter case.
                    If impresora.ToUpper = "ORIGEN" Then
                        sql &= ",'SI'"
                    Else
                        sql &= ",'NO'"
                    End If
                    sql = sql & ",'" & terminalProc & "'"
                    If tipo = 1 Then
                        sql &= ",'A4'"
                    Else
                        sql &= ",'TICKET'"
                    End If

                    conexionn.Insert_BD_Local("RELACION_TERMINALES_IMPRESORAS", sql, "", False, "")
                End If

                sql = "" & codImpresora & ""
                sql = sql & "," & codTipoImpresora & ""
                sql = sql & ",'" & terminalProc & "'"

                conexionn.Insert_BD_Local("TarifasImpresoras", sql, "", False, "")

                lblConfirmacion.Text = "La impresora " & impresora & " ha sido relacionada"
                ' Centres the label in the panel; a panel 800 wide and a label 200 wide give Left
                ' = 300.
                lblConfirmacion.Left = (PanelFondo.Width / 2) - (lblConfirmacion.Width / 2)
                lblConfirmacion.Visible = True
                ' The timer hides the message on its first tick.
                TmrConfirmacion.Enabled = True

            End If

            datarTarifas.Close()

            ' Both rows and columns are cleared because PantallaInicial adds the columns again.
            Me.grid_impresora_zona.Rows.Clear()
            Me.grid_impresora_zona.Columns.Clear()
            Me.PantallaInicial()

        End If
        Return

    End Sub
    ''' <summary>
    ''' Returns True when this terminal has any relation row for the given printer code whose
    ''' relacionZona is not 6.
    ''' </summary>
    Private Function ComprobarSiExiste(ByVal codImp As String) As Boolean
        Dim retorno As Boolean = False
        Dim sql As String
        sql = "select * from RELACION_TERMINALES_IMPRESORAS where relacionZona<> 6 and codimpresora='" & Replace(codImp, "'", "''") & "' and relacionZona not In (select 6  from RELACION_TERMINALES_IMPRESORAS where relacionZona=6) and procdisco='" & terminalProc & "'"
        Dim rs As DataTableReader = conexionn.ConsultaBD_DataTableReader(sql)
        If rs.Read Then
            retorno = True
        End If
        rs.Close()
        Return retorno
    End Function
    ''' <summary>
    ''' Returns the largest relacionZona across all terminals plus one, or 1 when the table is empty
    ''' and MAX returns null; a maximum of 7 gives 8.
    ''' </summary>
    Private Function ObtenerNumeroRelacion() As Integer
        Dim retorno As Integer = 1
        Dim sql As String
        sql = "select max(relacionZona) as relacion from RELACION_TERMINALES_IMPRESORAS"
        Dim rs As DataTableReader = conexionn.ConsultaBD_DataTableReader(sql)
        If rs.Read Then

            If Not IsDBNull(rs("relacion")) Then
                retorno = IIf(IsDBNull(rs("relacion")), 1, rs("relacion") + 1)
            End If

        Else
            retorno = 1
        End If
        rs.Close()
        Return retorno
    End Function
    Private Sub TmrConfirmacion_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TmrConfirmacion.Tick
        TmrConfirmacion.Enabled = False
        lblConfirmacion.Visible = False
    End Sub

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click

        ' Removes every relation row of this terminal from both tables, then rebuilds the grid so
        ' no cell stays yellow.
        conexionn.GrabacionBD("DELETE * FROM RELACION_TERMINALES_IMPRESORAS where procdisco='" & terminalProc & "'")
        conexionn.GrabacionBD("DELETE * FROM IMPRESORA_RELACION_ZONA_IMPRESORA where procdisco='" & terminalProc & "'")

        lblConfirmacion.Text = "Se han eliminado todas las relaciones" & terminalProc & ""
        lblConfirmacion.Left = (PanelFondo.Width / 2) - (lblConfirmacion.Width / 2)
        lblConfirmacion.Visible = True
        TmrConfirmacion.Enabled = True
        Me.grid_impresora_zona.Rows.Clear()
        Me.grid_impresora_zona.Columns.Clear()
        Me.PantallaInicial()
        Return
    End Sub

    Private Sub PanelFondo_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PanelFondo.Paint

    End Sub


    Private Sub btnVisor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVisor.Click
        Me.frVisor.Visible = True
        Me.txtnombre.Focus()
    End Sub

    Private Sub bt_cancelar_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_cancelar.Click
        frVisor.Visible = False
    End Sub

    Private Sub bt_aceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_aceptar.Click
        ' The name must be longer than two characters.
        If txtnombre.Text.Length > 2 Then
            ' Keeps one row with codimpresora 0: it is deleted and then inserted again, holding
            ' the typed name in procdisco.
            Me.conexionn.GrabacionBD("DELETE * FROM RELACION_TERMINALES_IMPRESORAS where codimpresora=0")
            Me.conexionn.GrabacionBD("INSERT INTO RELACION_TERMINALES_IMPRESORAS(codimpresora,relacionZona,procdisco) Values(0,0,'" & Replace(txtnombre.Text, "'", "''") & "')")
            Me.Close()
        Else
            MsgBox("El nombre de la impresora es obligatorio", MsgBoxStyle.Exclamation, "Información")

        End If
    End Sub

    Private Sub txtnombre_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtnombre.GotFocus
        ' The focus colour comes from the colouring helper and is restored when focus is lost.
        sender.BackColor = Colorear.ObtenerColor_Foco

    End Sub

    Private Sub txtnombre_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtnombre.LostFocus
        sender.BackColor = Colorear.ObtenercolorTextBox
    End Sub


    Private Sub frmPrincipal_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Clears the shared instance on every kind of close, not only through the exit button.
        frmPrincipal.m_instancia = Nothing

    End Sub


    'Declaraciones de Variables privadas Y Públicas
    Private Shared m_instancia As frmPrincipal


    ''' <summary>
    ''' Método constructor del formulario de propiedad UNICA
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks>si el formulario ya existe no crea otro y nos devuelve la instancia del que habis</remarks>
    Public Shared ReadOnly Property Instance(ByVal conexion As OleDbConnection, ByVal disco As String, _
                                        ByVal proc As String, ByVal idiomaTrad As String, Optional ByVal VieneMigracion As Boolean = False) As frmPrincipal
        Get
            ' The parameters are used only when the first instance is created; later calls just
            ' bring the open form to the front.
            If frmPrincipal.m_instancia Is Nothing Then
                frmPrincipal.m_instancia = New frmPrincipal(conexion, disco, proc, idiomaTrad, VieneMigracion)
            Else
                frmPrincipal.m_instancia.Activate()
            End If
            Return frmPrincipal.m_instancia
        End Get
    End Property


    ''' <summary>
    ''' Lanza los métodos principales del formulario
    ''' </summary>
    ''' <remarks>Lanza los métodos principales del formulario</remarks>
    Public Sub lanzarPrincipal()

        ' Must run first: colouring, resizing and translation all work on the controls it creates.
        Call InitializeComponent()

        'acomodamos los controles dependiendo de las dimesiones del formuklario

        Colorear.ColorearFormulario(Me)


        'acomodamos las botoneras 
        Me.redimensionar.ObtenerDimensiones(Me.anchoInicial, Me.altoInicial)

        'acmodamos las posiciones dle formulario al nuevo tamaño
        Me.redimensionar.CambiarTamaño(Me, Me.Width, Me.Height, Me.anchoInicial, Me.altoInicial, True)

        'le decimos al formulario cual es el area de trabajo
        Me.anchoInicial = Me.Width
        ' After resizing, the current size becomes the reference for later size changes.
        Me.altoInicial = Me.Height

        Call TraducirControles()

        Me.colorLetraPadre = Colorear.Obtenercolorletra
        Me.color_padre = Colorear.ObtenerColorPadre
        Me.color_hijo = Colorear.ObtenercolorHijo

    End Sub

    '*******************************************************************************
    '***traducción dinámica
    '*******************************************************************************

    Private Sub TraducirControles()
        '*******************************************************************************
        '***Traducciones 
        '*******************************************************************************
        If idiomastr <> Utilidades.Constantes.Idioma_Ingles Then
            oIdioma = New UtilidadesNet.IdiomasNet
            oIdioma.TraducirFormulario(CN, Me)
        End If


    End Sub




    '**********************INICIO SELECCIONAR BASE DE DATOS SQL SERVER **************

    ''' <summary>
    ''' Procedimiento que nos crea la conexión a BBDD informes
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub AbroConexionInformes()
        Dim conn As String
        ' The reports database is the file named by Constantes.LENGUAJEBD in the startup folder;
        ' the connection is created but not opened.
        conn = "Provider=Microsoft.Jet.OLEDB.4.0; Persist Security Info=False;Data Source=" & System.Windows.Forms.Application.StartupPath & Constantes.LENGUAJEBD

        CnInformes = New OleDbConnection(conn)
    End Sub

    Private Sub SeleccioDB()

        Dim oacLigado As New OpenFileDialog

        oacLigado.Title = "Buscar Bases de Datos SQL Server"
        oacLigado.InitialDirectory = "C:"

        oacLigado.Filter = "mdf files (*.mdf)|*.mdf|All files (*.*)|*.*"
        ' Index 2 selects "All files", so the dialog does not filter by .mdf at first.
        oacLigado.FilterIndex = 2
        oacLigado.RestoreDirectory = True

        If oacLigado.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Try
                Dim archivo As String = oacLigado.FileName
                If archivo.Length > 0 Then
                    Dim conn As String
                    conn = "Provider=Microsoft.Jet.OLEDB.4.0; Persist Security Info=False;Data Source=" & archivo
                    CN = New OleDbConnection(conn)

                    Try
                        ' If the file cannot be opened, the error is caught here and no message is
                        ' shown.
                        CN.Open()
                    Catch ex As Exception
                    End Try

                End If

            Catch ex As Exception
                System.Windows.Forms.MessageBox.Show("Error al seleccionar la Base de Datos SQL Server 2000: " & ex.Message)
            End Try
        Else

        End If
    End Sub


    '********************************************************************************************************


    ''' <summary>
    ''' Recupera el nombre de la Base de Datos del cuadro de conexión
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Function obtenerNombreBD() As String
        Dim NomBD As String = ""

        ' Keeps the file name of the data source up to its first dot; a source of
        ' C:\data\ccplus_2.mdb gives "CCPLUS_2".
        NomBD = Split(Path.GetFileName(CN.DataSource), ".")(0)
        Return UCase(NomBD)
    End Function

    ''' <summary>
    ''' Obtiene el disco y el procesador de la aplicación
    ''' </summary>
    ''' <remarks></remarks>
    Sub ObtenerDisco_Procesador(ByRef disco As String, ByRef procesador As String)
        ' Both values stay empty when the config table has no row; only its first row is read.
        disco = "" : procesador = ""
        Dim cn As String = "Provider=Microsoft.Jet.OLEDB.4.0; Persist Security Info=False;Data Source=" & System.Windows.Forms.Application.StartupPath & Constantes.LENGUAJEBD
        Dim Conexion As New OleDbConnection(cn)
        Conexion.Open()
        Dim conn As New UtilidadesNet.ConexionNet(Conexion)
        Dim dt As DataTableReader
        dt = conn.ConsultaBD_DataTableReader("select disco, proc from config")
        If dt.Read Then
            disco = dt("disco")
            procesador = dt("proc")
        End If
        Conexion.Close()
    End Sub
    Private Sub frmPrincipal_ResizeBegin(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeBegin

    End Sub

    Private Sub frmPrincipal_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd
    End Sub

    Private Sub frmPrincipal_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
    End Sub

    Private Sub tmrIdiomas_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrIdiomas.Tick
        ' The timer stops on its first tick and does nothing else.
        tmrIdiomas.Enabled = False
    End Sub


End Class
