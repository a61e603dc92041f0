<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrincipal
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPrincipal))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.PanelFondo = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblSeleccione = New System.Windows.Forms.Label()
        Me.frVisor = New System.Windows.Forms.Panel()
        Me.bt_aceptar = New System.Windows.Forms.Button()
        Me.bt_cancelar = New System.Windows.Forms.Button()
        Me.txtnombre = New System.Windows.Forms.TextBox()
        Me.lb_nombre = New System.Windows.Forms.Label()
        Me.btnVisor = New System.Windows.Forms.Button()
        Me.lblConfirmacion = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.grid_impresora_zona = New System.Windows.Forms.DataGridView()
        Me.SeparacionInferior = New System.Windows.Forms.Panel()
        Me.BotonAyuda1 = New BotonAyuda.BotonAyuda()
        Me.bt_salir = New System.Windows.Forms.Button()
        Me.btnEliminar = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SeparacionSuperior = New System.Windows.Forms.Panel()
        Me.lblUltimoPaso = New System.Windows.Forms.Label()
        Me.LineaHorizontal1 = New LineaHorizontal.LineaHorizontal()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Bandera = New System.Windows.Forms.PictureBox()
        Me.tmrIdiomas = New System.Windows.Forms.Timer(Me.components)
        Me.TmrConfirmacion = New System.Windows.Forms.Timer(Me.components)
        Me.PanelFondo.SuspendLayout()
        Me.frVisor.SuspendLayout()
        CType(Me.grid_impresora_zona, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SeparacionInferior.SuspendLayout()
        Me.SeparacionSuperior.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Bandera, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelFondo
        '
        Me.PanelFondo.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.PanelFondo.Controls.Add(Me.Label3)
        Me.PanelFondo.Controls.Add(Me.lblSeleccione)
        Me.PanelFondo.Controls.Add(Me.frVisor)
        Me.PanelFondo.Controls.Add(Me.btnVisor)
        Me.PanelFondo.Controls.Add(Me.lblConfirmacion)
        Me.PanelFondo.Controls.Add(Me.Label10)
        Me.PanelFondo.Controls.Add(Me.grid_impresora_zona)
        Me.PanelFondo.Controls.Add(Me.SeparacionInferior)
        Me.PanelFondo.Controls.Add(Me.Label1)
        Me.PanelFondo.Controls.Add(Me.SeparacionSuperior)
        Me.PanelFondo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelFondo.Location = New System.Drawing.Point(0, 0)
        Me.PanelFondo.Name = "PanelFondo"
        Me.PanelFondo.Size = New System.Drawing.Size(1008, 729)
        Me.PanelFondo.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Baskerville Old Face", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(2, 630)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(1001, 25)
        Me.Label3.TabIndex = 373
        Me.Label3.Text = "Sólo es posible la relación de las impresoras detectadas automáticamente"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSeleccione
        '
        Me.lblSeleccione.Font = New System.Drawing.Font("Baskerville Old Face", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSeleccione.Location = New System.Drawing.Point(3, 76)
        Me.lblSeleccione.Name = "lblSeleccione"
        Me.lblSeleccione.Size = New System.Drawing.Size(1005, 29)
        Me.lblSeleccione.TabIndex = 372
        Me.lblSeleccione.Text = "Seleccione la impresora para asignar el tipo y pulse 'Salir'"
        Me.lblSeleccione.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblSeleccione.Visible = False
        '
        'frVisor
        '
        Me.frVisor.Controls.Add(Me.bt_aceptar)
        Me.frVisor.Controls.Add(Me.bt_cancelar)
        Me.frVisor.Controls.Add(Me.txtnombre)
        Me.frVisor.Controls.Add(Me.lb_nombre)
        Me.frVisor.Location = New System.Drawing.Point(161, 497)
        Me.frVisor.Name = "frVisor"
        Me.frVisor.Size = New System.Drawing.Size(687, 61)
        Me.frVisor.TabIndex = 371
        Me.frVisor.Visible = False
        '
        'bt_aceptar
        '
        Me.bt_aceptar.BackColor = System.Drawing.Color.NavajoWhite
        Me.bt_aceptar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt_aceptar.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.bt_aceptar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_aceptar.Font = New System.Drawing.Font("Baskerville Old Face", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_aceptar.ForeColor = System.Drawing.Color.Black
        Me.bt_aceptar.Image = CType(resources.GetObject("bt_aceptar.Image"), System.Drawing.Image)
        Me.bt_aceptar.Location = New System.Drawing.Point(398, 3)
        Me.bt_aceptar.Name = "bt_aceptar"
        Me.bt_aceptar.Size = New System.Drawing.Size(140, 55)
        Me.bt_aceptar.TabIndex = 372
        Me.bt_aceptar.Text = "Aceptar"
        Me.bt_aceptar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bt_aceptar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_aceptar.UseVisualStyleBackColor = False
        '
        'bt_cancelar
        '
        Me.bt_cancelar.BackColor = System.Drawing.Color.NavajoWhite
        Me.bt_cancelar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt_cancelar.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.bt_cancelar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_cancelar.Font = New System.Drawing.Font("Baskerville Old Face", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_cancelar.ForeColor = System.Drawing.Color.Black
        Me.bt_cancelar.Image = CType(resources.GetObject("bt_cancelar.Image"), System.Drawing.Image)
        Me.bt_cancelar.Location = New System.Drawing.Point(541, 3)
        Me.bt_cancelar.Name = "bt_cancelar"
        Me.bt_cancelar.Size = New System.Drawing.Size(140, 55)
        Me.bt_cancelar.TabIndex = 371
        Me.bt_cancelar.Text = "Cancelar"
        Me.bt_cancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bt_cancelar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_cancelar.UseVisualStyleBackColor = False
        '
        'txtnombre
        '
        Me.txtnombre.BackColor = System.Drawing.Color.White
        Me.txtnombre.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtnombre.Font = New System.Drawing.Font("Baskerville Old Face", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtnombre.ForeColor = System.Drawing.Color.Black
        Me.txtnombre.Location = New System.Drawing.Point(132, 24)
        Me.txtnombre.MaxLength = 20
        Me.txtnombre.Name = "txtnombre"
        Me.txtnombre.Size = New System.Drawing.Size(259, 19)
        Me.txtnombre.TabIndex = 369
        '
        'lb_nombre
        '
        Me.lb_nombre.BackColor = System.Drawing.Color.Transparent
        Me.lb_nombre.Font = New System.Drawing.Font("Baskerville Old Face", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_nombre.ForeColor = System.Drawing.Color.Black
        Me.lb_nombre.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lb_nombre.Location = New System.Drawing.Point(3, 25)
        Me.lb_nombre.Name = "lb_nombre"
        Me.lb_nombre.Size = New System.Drawing.Size(123, 19)
        Me.lb_nombre.TabIndex = 370
        Me.lb_nombre.Text = "Terminal ORIGEN"
        '
        'btnVisor
        '
        Me.btnVisor.BackColor = System.Drawing.Color.NavajoWhite
        Me.btnVisor.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnVisor.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnVisor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnVisor.Font = New System.Drawing.Font("Baskerville Old Face", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVisor.ForeColor = System.Drawing.Color.Black
        Me.btnVisor.Image = CType(resources.GetObject("btnVisor.Image"), System.Drawing.Image)
        Me.btnVisor.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnVisor.Location = New System.Drawing.Point(-303, 471)
        Me.btnVisor.Name = "btnVisor"
        Me.btnVisor.Size = New System.Drawing.Size(500, 61)
        Me.btnVisor.TabIndex = 368
        Me.btnVisor.Text = "Relacionar autómatomente con terminales"
        Me.btnVisor.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnVisor.UseVisualStyleBackColor = False
        Me.btnVisor.Visible = False
        '
        'lblConfirmacion
        '
        Me.lblConfirmacion.AutoSize = True
        Me.lblConfirmacion.Font = New System.Drawing.Font("Baskerville Old Face", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConfirmacion.Location = New System.Drawing.Point(219, 469)
        Me.lblConfirmacion.Name = "lblConfirmacion"
        Me.lblConfirmacion.Size = New System.Drawing.Size(564, 25)
        Me.lblConfirmacion.TabIndex = 366
        Me.lblConfirmacion.Text = "Todas las relaciones han sido eliminadas"
        Me.lblConfirmacion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblConfirmacion.Visible = False
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Baskerville Old Face", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(5, 144)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(996, 14)
        Me.Label10.TabIndex = 365
        Me.Label10.Text = "DOBLE PULSACIÓN DE TECLADO PARA SELECCIONAR"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'grid_impresora_zona
        '
        Me.grid_impresora_zona.AllowUserToAddRows = False
        Me.grid_impresora_zona.AllowUserToDeleteRows = False
        Me.grid_impresora_zona.AllowUserToResizeColumns = False
        Me.grid_impresora_zona.AllowUserToResizeRows = False
        Me.grid_impresora_zona.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.grid_impresora_zona.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Baskerville Old Face", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grid_impresora_zona.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.grid_impresora_zona.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Baskerville Old Face", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grid_impresora_zona.DefaultCellStyle = DataGridViewCellStyle2
        Me.grid_impresora_zona.Location = New System.Drawing.Point(8, 168)
        Me.grid_impresora_zona.Name = "grid_impresora_zona"
        Me.grid_impresora_zona.ReadOnly = True
        Me.grid_impresora_zona.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.grid_impresora_zona.RowHeadersVisible = False
        Me.grid_impresora_zona.Size = New System.Drawing.Size(993, 297)
        Me.grid_impresora_zona.TabIndex = 204
        '
        'SeparacionInferior
        '
        Me.SeparacionInferior.BackColor = System.Drawing.Color.Transparent
        Me.SeparacionInferior.Controls.Add(Me.BotonAyuda1)
        Me.SeparacionInferior.Controls.Add(Me.bt_salir)
        Me.SeparacionInferior.Controls.Add(Me.btnEliminar)
        Me.SeparacionInferior.Location = New System.Drawing.Point(0, 658)
        Me.SeparacionInferior.Name = "SeparacionInferior"
        Me.SeparacionInferior.Size = New System.Drawing.Size(1024, 70)
        Me.SeparacionInferior.TabIndex = 203
        '
        'BotonAyuda1
        '
        Me.BotonAyuda1.Location = New System.Drawing.Point(8, 5)
        Me.BotonAyuda1.Name = "BotonAyuda1"
        Me.BotonAyuda1.Size = New System.Drawing.Size(79, 60)
        Me.BotonAyuda1.TabIndex = 368
        Me.BotonAyuda1.WebAyuda = "Refincidencias.htm"
        '
        'bt_salir
        '
        Me.bt_salir.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt_salir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_salir.Font = New System.Drawing.Font("Baskerville Old Face", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_salir.ForeColor = System.Drawing.Color.Black
        Me.bt_salir.Image = CType(resources.GetObject("bt_salir.Image"), System.Drawing.Image)
        Me.bt_salir.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bt_salir.Location = New System.Drawing.Point(504, 5)
        Me.bt_salir.Name = "bt_salir"
        Me.bt_salir.Size = New System.Drawing.Size(500, 60)
        Me.bt_salir.TabIndex = 236
        Me.bt_salir.Text = "Salir"
        Me.bt_salir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_salir.UseVisualStyleBackColor = True
        '
        'btnEliminar
        '
        Me.btnEliminar.BackColor = System.Drawing.Color.NavajoWhite
        Me.btnEliminar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEliminar.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnEliminar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEliminar.Font = New System.Drawing.Font("Baskerville Old Face", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminar.ForeColor = System.Drawing.Color.Black
        Me.btnEliminar.Image = CType(resources.GetObject("btnEliminar.Image"), System.Drawing.Image)
        Me.btnEliminar.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEliminar.Location = New System.Drawing.Point(86, 5)
        Me.btnEliminar.Name = "btnEliminar"
        Me.btnEliminar.Size = New System.Drawing.Size(419, 60)
        Me.btnEliminar.TabIndex = 367
        Me.btnEliminar.Text = "Eliminar todas las relaciones "
        Me.btnEliminar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnEliminar.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Baskerville Old Face", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 109)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(993, 25)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "RELACIÓN TIPO DE IMPRESORA CON TERMINAL"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'SeparacionSuperior
        '
        Me.SeparacionSuperior.BackColor = System.Drawing.Color.Transparent
        Me.SeparacionSuperior.Controls.Add(Me.lblUltimoPaso)
        Me.SeparacionSuperior.Controls.Add(Me.LineaHorizontal1)
        Me.SeparacionSuperior.Controls.Add(Me.PictureBox2)
        Me.SeparacionSuperior.Controls.Add(Me.Label2)
        Me.SeparacionSuperior.Controls.Add(Me.Bandera)
        Me.SeparacionSuperior.Location = New System.Drawing.Point(0, 0)
        Me.SeparacionSuperior.Name = "SeparacionSuperior"
        Me.SeparacionSuperior.Size = New System.Drawing.Size(1024, 70)
        Me.SeparacionSuperior.TabIndex = 0
        '
        'lblUltimoPaso
        '
        Me.lblUltimoPaso.AutoSize = True
        Me.lblUltimoPaso.Font = New System.Drawing.Font("Baskerville Old Face", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUltimoPaso.Location = New System.Drawing.Point(436, 27)
        Me.lblUltimoPaso.Name = "lblUltimoPaso"
        Me.lblUltimoPaso.Size = New System.Drawing.Size(153, 29)
        Me.lblUltimoPaso.TabIndex = 96
        Me.lblUltimoPaso.Text = "Último Paso"
        Me.lblUltimoPaso.Visible = False
        '
        'LineaHorizontal1
        '
        Me.LineaHorizontal1.BackColor = System.Drawing.Color.Transparent
        Me.LineaHorizontal1.ColorLinea = System.Drawing.Color.WhiteSmoke
        Me.LineaHorizontal1.Location = New System.Drawing.Point(0, 69)
        Me.LineaHorizontal1.Name = "LineaHorizontal1"
        Me.LineaHorizontal1.Size = New System.Drawing.Size(1024, 1)
        Me.LineaHorizontal1.TabIndex = 95
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = Global.Impresoras.My.Resources.Resources.Print_50
        Me.PictureBox2.Location = New System.Drawing.Point(5, 12)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(50, 50)
        Me.PictureBox2.TabIndex = 94
        Me.PictureBox2.TabStop = False
        Me.PictureBox2.Tag = "Operador"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Baskerville Old Face", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(50, 27)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(286, 29)
        Me.Label2.TabIndex = 93
        Me.Label2.Text = "RELACIÓN INTERNA"
        '
        'Bandera
        '
        Me.Bandera.Image = CType(resources.GetObject("Bandera.Image"), System.Drawing.Image)
        Me.Bandera.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Bandera.Location = New System.Drawing.Point(982, 3)
        Me.Bandera.Name = "Bandera"
        Me.Bandera.Size = New System.Drawing.Size(23, 18)
        Me.Bandera.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Bandera.TabIndex = 20
        Me.Bandera.TabStop = False
        '
        'tmrIdiomas
        '
        Me.tmrIdiomas.Interval = 5000
        '
        'TmrConfirmacion
        '
        Me.TmrConfirmacion.Interval = 5000
        '
        'frmPrincipal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 729)
        Me.Controls.Add(Me.PanelFondo)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmPrincipal"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "RELACION"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.PanelFondo.ResumeLayout(False)
        Me.PanelFondo.PerformLayout()
        Me.frVisor.ResumeLayout(False)
        Me.frVisor.PerformLayout()
        CType(Me.grid_impresora_zona, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SeparacionInferior.ResumeLayout(False)
        Me.SeparacionSuperior.ResumeLayout(False)
        Me.SeparacionSuperior.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Bandera, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelFondo As System.Windows.Forms.Panel
    Friend WithEvents SeparacionSuperior As System.Windows.Forms.Panel
    Friend WithEvents tmrIdiomas As System.Windows.Forms.Timer
    Friend WithEvents Bandera As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents SeparacionInferior As System.Windows.Forms.Panel
    Friend WithEvents grid_impresora_zona As System.Windows.Forms.DataGridView
    Friend WithEvents bt_salir As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lblConfirmacion As System.Windows.Forms.Label
    Friend WithEvents TmrConfirmacion As System.Windows.Forms.Timer
    Friend WithEvents btnEliminar As System.Windows.Forms.Button
    Friend WithEvents frVisor As System.Windows.Forms.Panel
    Friend WithEvents bt_aceptar As System.Windows.Forms.Button
    Friend WithEvents bt_cancelar As System.Windows.Forms.Button
    Friend WithEvents txtnombre As System.Windows.Forms.TextBox
    Friend WithEvents lb_nombre As System.Windows.Forms.Label
    Friend WithEvents btnVisor As System.Windows.Forms.Button
    Friend WithEvents LineaHorizontal1 As LineaHorizontal.LineaHorizontal
    Friend WithEvents lblSeleccione As System.Windows.Forms.Label
    Friend WithEvents lblUltimoPaso As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents BotonAyuda1 As BotonAyuda.BotonAyuda
End Class
