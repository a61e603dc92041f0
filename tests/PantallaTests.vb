Imports System.Drawing.Printing
Imports UtilidadesNet

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The jobs of the RELACION screen, over the CUPS queues Barra and Cocina that .ci/run adds.
''' Grid columns: 0 impresora, 1 Cocina (type 1), 2 Tarjeta (type 6).
''' </summary>
Public Class PantallaTests
    Implements IDisposable

    ' Whatever a test leaves open is closed, so that the next Instance call makes a new screen.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' ToList copies the open forms first, because each Close removes its form from
        ' Application.OpenForms, and enumerating that collection while it changes would throw.
        For Each formulario As Form In Application.OpenForms.Cast(Of Form).ToList
            formulario.Close()
        Next
    End Sub

    <Fact>
    Public Sub ElProgramaArrancaConUnaFilaPorColaYUnaColumnaPorTipoActivo()
        ' The database is written where ConexionNet.AbrirConexion looks for it, beside the test
        ' executable, because this screen is built with no connection passed in.
        Crear(Application.StartupPath & Utilidades.Constantes.LENGUAJEBD)
        Dim pantalla As New Impresoras.frmPrincipal()
        pantalla.Show()
        ' Asserting both queues first keeps the comparison below from passing on an empty printer
        ' list.
        Dim colas = PrinterSettings.InstalledPrinters.Cast(Of String).ToArray
        Assert.Contains("Barra", colas)
        Assert.Contains("Cocina", colas)
        ' The grid must list every installed queue, one row each, in the order PrinterSettings
        ' gives them.
        Assert.Equal(colas, Rejilla(pantalla).Rows.Cast(Of DataGridViewRow).Select(Function(f) CStr(f.Cells(0).Value)))
        ' Caja (type 3) gets no column because Crear inserts it with its active flag set to NO.
        Assert.Equal({"impresora", "Cocina", "Tarjeta"}, Cabeceras(pantalla))
    End Sub

    <Fact>
    Public Sub LaRejillaMarcaLosEnlacesDeEsteTerminal()
        Dim pantalla = Abrir(Crear(Temporal("marcas.mdb"),
            "insert into RELACION_TERMINALES_IMPRESORAS values(1,'Barra','Barra','NO','T1','TICKET'),(2,'Cocina','Cocina','NO','T2','TICKET');" &
            "insert into TarifasImpresoras values(1,6,'T1'),(2,1,'T2');"))
        ' Barra's relation 1 belongs to T1 and carries type 6, so only its Tarjeta cell is yellow.
        Assert.True(Marcada(pantalla, "Barra", 2))
        Assert.False(Marcada(pantalla, "Barra", 1))
        ' Cocina's relation 2 links type 1 too, but on terminal T2, so this screen for T1 leaves
        ' it unmarked.
        Assert.False(Marcada(pantalla, "Cocina", 1))
    End Sub

    <Fact>
    Public Sub SinProcesoPropioElTerminalQuedaVacio()
        ' The only procesos row no longer carries CP1, the value Crear pairs with disco C and proc
        ' P1, so no terminal is found.
        Dim pantalla = Abrir(Crear(Temporal("sinproceso.mdb"), "update procesos set procdisco='CP2';"))
        Assert.Equal("", pantalla.ObtenerTerminal())
    End Sub

    <Fact>
    Public Sub UnaBaseCcplusNoTieneColumnaDeTarjetas()
        ' Crear gets the same rows as for tipos.mdb, where column 2 is Tarjeta, so it is the file
        ' name alone that drops the Tarjeta column here.
        Assert.Equal({"impresora", "Cocina"}, Cabeceras(Abrir(Crear(Temporal("ccplus.mdb")))))
    End Sub

    <Fact>
    Public Sub ElAnfitrionAbreUnaSolaPantallaTraducidaYEnModoMigracion()
        Dim ruta = Crear(Temporal("anfitrion.mdb"), "insert into traducciones values('Salir','Exit');")
        ' The default language, INGLES, needs no translation, so the Salir row of traducciones is
        ' not applied and the migration label stays hidden.
        Dim ingles = Abrir(ruta)
        Assert.Equal("Salir", Buscar(Of Button)(ingles, "bt_salir").Text)
        Assert.False(Buscar(Of Label)(ingles, "lblUltimoPaso").Visible)
        ' Closing the first screen lets the next Abrir build a new one with the new language and
        ' migration flag, instead of handing back this one.
        ingles.Close()

        Dim pantalla = Abrir(ruta, "ESPAÑOL", True)
        ' While a screen is open, Instance returns that same screen even when it is called with a
        ' fresh connection.
        Assert.Same(pantalla, Abrir(ruta, "ESPAÑOL", True))
        Assert.Equal("Exit", Buscar(Of Button)(pantalla, "bt_salir").Text)
        ' In migration mode both buttons are hidden and the two guidance labels are shown.
        Assert.False(Buscar(Of Button)(pantalla, "btnVisor").Visible)
        Assert.False(Buscar(Of Button)(pantalla, "btnEliminar").Visible)
        Assert.True(Buscar(Of Label)(pantalla, "lblUltimoPaso").Visible)
        Assert.True(Buscar(Of Label)(pantalla, "lblSeleccione").Visible)
    End Sub

    <Fact>
    Public Sub PulsarUnaCeldaRegistraYRelacionaLaImpresora()
        ' Cocina holds type Cocina on T1; the highest relation number, 7, is another terminal's.
        Dim ruta = Crear(Temporal("enlace.mdb"),
            "insert into RELACION_TERMINALES_IMPRESORAS values(5,'Cocina','Cocina','NO','T1','TICKET'),(7,'Barra','Barra','NO','T2','TICKET');" &
            "insert into TarifasImpresoras values(5,1,'T1');")
        Dim pantalla = Abrir(ruta)
        ' This is armed before the click, because the click shows frmSelTipoImpresora modally and
        ' blocks until the timer's tick, raised inside the dialog's own message loop, answers it.
        Responder(Sub(dialogo)
                      Buscar(Of RadioButton)(dialogo, "rbA4").Checked = True
                      Buscar(Of Button)(dialogo, "bt_aceptar").PerformClick()
                  End Sub)
        ' Barra is not yet registered on T1, so the click asks its type, and choosing A4 stores A4
        ' in the row's last column.
        PulsarCelda(pantalla, "Barra", 1)

        ' The new relation takes 8, the highest number over every terminal (7, on T2) plus one,
        ' not T1's own highest, 5.
        Assert.Equal("8|Barra|Barra|NO|T1|A4", Consultar(ruta, "select * from RELACION_TERMINALES_IMPRESORAS where procdisco='T1' and relacionZona<>5"))
        ' Only relation 8 keeps type 1 on T1: Cocina's link 5|1|T1 is deleted, so the link moves
        ' rather than being copied.
        Assert.Equal("8|1|T1", Consultar(ruta, "select * from TarifasImpresoras"))
        Assert.True(Marcada(pantalla, "Barra", 1))
        Assert.False(Marcada(pantalla, "Cocina", 1))
        Dim aviso = Buscar(Of Label)(pantalla, "lblConfirmacion")
        Assert.Equal("La impresora Cocina ha sido relacionada", aviso.Text)
        Assert.True(aviso.Visible)
        ' The notice must hide itself in under 5.5 seconds; Esperar pumps messages meanwhile, so
        ' events queued on the UI thread still run.
        Esperar(5500)
        Assert.False(aviso.Visible)
    End Sub

    <Fact>
    Public Sub SinAceptarEsDeTicketsYUnaRegistradaSeRelacionaSinPreguntar()
        Dim ruta = Crear(Temporal("tipos.mdb"))
        Dim pantalla = Abrir(ruta)
        ' Cancel closes the dialog without setting tipo, so its default 2 stands and the printer
        ' is saved as TICKET, with relation number 1 in an empty table.
        Responder(Sub(dialogo) Buscar(Of Button)(dialogo, "bt_cancelar").PerformClick())
        PulsarCelda(pantalla, "Barra", 1)
        Assert.Equal("1|Barra|Barra|NO|T1|TICKET", Consultar(ruta, "select * from RELACION_TERMINALES_IMPRESORAS"))

        Dim preguntada As Boolean = False
        ' Using disposes the timer afterwards, so one that never fired cannot answer a modal
        ' window of a later step.
        Using Responder(Sub(dialogo)
                            preguntada = True
                            dialogo.Close()
                        End Sub)
            PulsarCelda(pantalla, "Barra", 2)
        End Using
        Assert.False(preguntada)
        ' Barra already has relation 1 on T1, so no dialog shows and type 6 is linked to that same
        ' relation beside type 1.
        Assert.Equal("1|1|T1;1|6|T1", Consultar(ruta, "select * from TarifasImpresoras order by codtipoimp"))
    End Sub

    <Fact>
    Public Sub PulsarUnaCeldaMarcadaQuitaElEnlace()
        Dim ruta = Crear(Temporal("baja.mdb"),
            "insert into RELACION_TERMINALES_IMPRESORAS values(1,'Barra','Barra','NO','T1','TICKET'); insert into TarifasImpresoras values(1,1,'T1');")
        Dim pantalla = Abrir(ruta)
        ' The printer name column is no type: clicking it links nothing.
        PulsarCelda(pantalla, "Barra", 0)
        ' Barra's type 1 cell is yellow from the start, so clicking it removes that link instead
        ' of adding one.
        PulsarCelda(pantalla, "Barra", 1)
        Assert.Equal("", Consultar(ruta, "select * from TarifasImpresoras"))
        Assert.False(Marcada(pantalla, "Barra", 1))
    End Sub

    <Fact>
    Public Sub EliminarTodasLasRelacionesBorraSoloLasDeEsteTerminal()
        Dim ruta = Crear(Temporal("eliminar.mdb"),
            "insert into RELACION_TERMINALES_IMPRESORAS values(1,'Barra','Barra','NO','T1','TICKET'),(2,'Barra','Barra','NO','T2','TICKET');" &
            "insert into TarifasImpresoras values(1,1,'T1'),(2,1,'T2');" &
            "insert into IMPRESORA_RELACION_ZONA_IMPRESORA values(1,'Barra','T1'),(2,'Barra','T2');")
        Dim pantalla = Abrir(ruta)
        Pulsar(Buscar(Of Button)(pantalla, "btnEliminar"))
        ' Only the T1 rows go from all three tables; relation 2 and its links on T2 remain.
        Assert.Equal("2", Consultar(ruta, "select relacionZona from RELACION_TERMINALES_IMPRESORAS"))
        Assert.Equal("2|1|T2", Consultar(ruta, "select * from TarifasImpresoras"))
        Assert.Equal("2|Barra|T2", Consultar(ruta, "select * from IMPRESORA_RELACION_ZONA_IMPRESORA"))
        Assert.StartsWith("Se han eliminado todas las relaciones", Buscar(Of Label)(pantalla, "lblConfirmacion").Text)
        Assert.False(Marcada(pantalla, "Barra", 1))
    End Sub

    <Fact>
    Public Sub ElTerminalOrigenQuedaUnicoYCierraLaPantalla()
        ' A row with printer 0 and relation 0 holds the origin terminal's name; this one starts as
        ' VIEJO.
        Dim ruta = Crear(Temporal("origen.mdb"), "insert into RELACION_TERMINALES_IMPRESORAS(codimpresora,relacionZona,procdisco) values(0,0,'VIEJO');")
        Dim pantalla = Abrir(ruta)
        Pulsar(Buscar(Of Button)(pantalla, "btnVisor"))
        Dim nombre = Buscar(Of TextBox)(pantalla, "txtnombre")
        Assert.True(Buscar(Of Panel)(pantalla, "frVisor").Visible)
        ' ColorearNet's constructor here ignores its arguments and returns fixed colours, so one
        ' built with no connection gives the colours the screen used.
        Dim colores As New ColorearNet(Nothing, "C", "P1", "")
        Assert.Equal(colores.ObtenerColor_Foco, nombre.BackColor)
        ' Moving focus off txtnombre must restore the text box colour.
        Buscar(Of Button)(pantalla, "bt_aceptar").Focus()
        Assert.Equal(colores.ObtenercolorTextBox, nombre.BackColor)

        nombre.Text = "CAJA"
        Pulsar(Buscar(Of Button)(pantalla, "bt_aceptar"))
        ' Accepting replaces the old origin row instead of adding a second one, and the screen
        ' then closes.
        Assert.Equal("0|0|CAJA", Consultar(ruta, "select codimpresora, relacionZona, procdisco from RELACION_TERMINALES_IMPRESORAS"))
        Assert.True(pantalla.IsDisposed)
    End Sub

    <Fact>
    Public Sub UnNombreCortoNoSeGrabaYCancelarOcultaElPanel()
        Dim ruta = Crear(Temporal("corto.mdb"))
        Dim pantalla = Abrir(ruta)
        Pulsar(Buscar(Of Button)(pantalla, "btnVisor"))
        ' Two letters are too short: the screen shows a message box titled Información and writes
        ' nothing.
        Buscar(Of TextBox)(pantalla, "txtnombre").Text = "AB"
        Dim titulo As String = Nothing
        ' Responder catches the message box as well, since it is also shown modally.
        Responder(Sub(mensaje)
                      titulo = mensaje.Text
                      mensaje.Close()
                  End Sub)
        Pulsar(Buscar(Of Button)(pantalla, "bt_aceptar"))
        Assert.Equal("Información", titulo)
        Assert.Equal("", Consultar(ruta, "select * from RELACION_TERMINALES_IMPRESORAS"))

        ' Cancel only hides the panel; the screen stays open.
        Pulsar(Buscar(Of Button)(pantalla, "bt_cancelar"))
        Assert.False(Buscar(Of Panel)(pantalla, "frVisor").Visible)
        Assert.False(pantalla.IsDisposed)
    End Sub

    <Fact>
    Public Sub SalirYCerrarLaVentanaDejanAbrirUnaPantallaNueva()
        Dim ruta = Crear(Temporal("salir.mdb"))
        Dim primera = Abrir(ruta)
        ' Salir disposes the screen, which frees Instance to build a new one.
        Pulsar(Buscar(Of Button)(primera, "bt_salir"))
        Assert.True(primera.IsDisposed)
        Dim segunda = Abrir(ruta)
        Assert.NotSame(primera, segunda)
        ' Closing by the window rather than by Salir must also free it, so the next Abrir gets yet
        ' another screen.
        segunda.Close()
        Assert.NotSame(segunda, Abrir(ruta))
    End Sub
End Class
