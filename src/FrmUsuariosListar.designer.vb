<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmUsuariosListar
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmUsuariosListar))
        Me.PanelCabecera = New System.Windows.Forms.Panel()
        Me.BtnNuevo = New DevComponents.DotNetBar.ButtonX()
        Me.TxtBuscar = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.PanelCuerpo = New System.Windows.Forms.Panel()
        Me.DgvFichas = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.DataGridViewButtonXColumn1 = New DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.DgvFichasIdAlternativo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgvFichasNumeroLegal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgvFichasNombre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgvFichasApellidos = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgvFichasNombreLegal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgvFichasInicioContrato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgvFichasFinContrato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgvFichasFinHuellasEnroladas = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgvFichasBtnEnrolar = New DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn()
        Me.DgvFichasDesenrolar = New DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn()
        Me.DgvFichasBtnEliminar = New DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn()
        Me.DgvFichasBtnEditar = New DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn()
        Me.DgvFichasIdentificador = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgvFichasPass = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgvFichasDescripcionRol = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvFichasNumeroLegalEmpresa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvFichasMailCorporativo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvFichasMailPersonal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgvFichasMovilCorporativo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgvFichasMovilPersonal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PanelCabecera.SuspendLayout()
        Me.PanelCuerpo.SuspendLayout()
        CType(Me.DgvFichas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelCabecera
        '
        Me.PanelCabecera.Controls.Add(Me.BtnNuevo)
        Me.PanelCabecera.Controls.Add(Me.TxtBuscar)
        Me.PanelCabecera.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelCabecera.Location = New System.Drawing.Point(0, 0)
        Me.PanelCabecera.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelCabecera.Name = "PanelCabecera"
        Me.PanelCabecera.Size = New System.Drawing.Size(1264, 81)
        Me.PanelCabecera.TabIndex = 6
        '
        'BtnNuevo
        '
        Me.BtnNuevo.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnNuevo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnNuevo.BackColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(195, Byte), Integer))
        Me.BtnNuevo.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.BtnNuevo.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BtnNuevo.Location = New System.Drawing.Point(1131, 23)
        Me.BtnNuevo.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnNuevo.Name = "BtnNuevo"
        Me.BtnNuevo.Size = New System.Drawing.Size(105, 33)
        Me.BtnNuevo.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnNuevo.TabIndex = 2
        Me.BtnNuevo.Text = "Nuevo"
        Me.BtnNuevo.TextColor = System.Drawing.Color.White
        '
        'TxtBuscar
        '
        Me.TxtBuscar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.TxtBuscar.Border.Class = "TextBoxBorder"
        Me.TxtBuscar.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtBuscar.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtBuscar.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.TxtBuscar.Location = New System.Drawing.Point(738, 28)
        Me.TxtBuscar.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtBuscar.Name = "TxtBuscar"
        Me.TxtBuscar.Size = New System.Drawing.Size(369, 26)
        Me.TxtBuscar.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.TxtBuscar, "Presione [Enter] para actualizar")
        Me.TxtBuscar.WatermarkText = "Buscar"
        Me.TxtBuscar.WordWrap = False
        '
        'PanelCuerpo
        '
        Me.PanelCuerpo.Controls.Add(Me.DgvFichas)
        Me.PanelCuerpo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelCuerpo.Location = New System.Drawing.Point(0, 81)
        Me.PanelCuerpo.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelCuerpo.Name = "PanelCuerpo"
        Me.PanelCuerpo.Size = New System.Drawing.Size(1264, 600)
        Me.PanelCuerpo.TabIndex = 7
        '
        'DgvFichas
        '
        Me.DgvFichas.AllowUserToAddRows = False
        Me.DgvFichas.AllowUserToDeleteRows = False
        Me.DgvFichas.AllowUserToResizeColumns = False
        Me.DgvFichas.AllowUserToResizeRows = False
        Me.DgvFichas.BackgroundColor = System.Drawing.Color.White
        Me.DgvFichas.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DgvFichas.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.DgvFichas.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgvFichas.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DgvFichas.ColumnHeadersHeight = 30
        Me.DgvFichas.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgvFichasIdAlternativo, Me.DgvFichasNumeroLegal, Me.DgvFichasNombre, Me.DgvFichasApellidos, Me.DgvFichasNombreLegal, Me.DgvFichasInicioContrato, Me.DgvFichasFinContrato, Me.DgvFichasFinHuellasEnroladas, Me.DgvFichasBtnEnrolar, Me.DgvFichasDesenrolar, Me.DgvFichasBtnEliminar, Me.DgvFichasBtnEditar, Me.DgvFichasIdentificador, Me.DgvFichasPass, Me.DgvFichasDescripcionRol, Me.dgvFichasNumeroLegalEmpresa, Me.dgvFichasMailCorporativo, Me.dgvFichasMailPersonal, Me.DgvFichasMovilCorporativo, Me.DgvFichasMovilPersonal})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DgvFichas.DefaultCellStyle = DataGridViewCellStyle2
        Me.DgvFichas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvFichas.EnableHeadersVisualStyles = False
        Me.DgvFichas.GridColor = System.Drawing.Color.White
        Me.DgvFichas.HighlightSelectedColumnHeaders = False
        Me.DgvFichas.Location = New System.Drawing.Point(0, 0)
        Me.DgvFichas.Margin = New System.Windows.Forms.Padding(4)
        Me.DgvFichas.Name = "DgvFichas"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgvFichas.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DgvFichas.RowHeadersVisible = False
        Me.DgvFichas.RowHeadersWidth = 60
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvFichas.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.DgvFichas.RowTemplate.Height = 28
        Me.DgvFichas.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DgvFichas.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.DgvFichas.ShowEditingIcon = False
        Me.DgvFichas.Size = New System.Drawing.Size(1264, 600)
        Me.DgvFichas.TabIndex = 3
        '
        'DataGridViewButtonXColumn1
        '
        Me.DataGridViewButtonXColumn1.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.DataGridViewButtonXColumn1.HeaderText = ""
        Me.DataGridViewButtonXColumn1.MinimumWidth = 6
        Me.DataGridViewButtonXColumn1.Name = "DataGridViewButtonXColumn1"
        Me.DataGridViewButtonXColumn1.Text = Nothing
        Me.DataGridViewButtonXColumn1.Width = 30
        '
        'DgvFichasIdAlternativo
        '
        Me.DgvFichasIdAlternativo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DgvFichasIdAlternativo.DataPropertyName = "idAlternativo"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgvFichasIdAlternativo.DefaultCellStyle = DataGridViewCellStyle5
        Me.DgvFichasIdAlternativo.HeaderText = "Ficha"
        Me.DgvFichasIdAlternativo.MinimumWidth = 6
        Me.DgvFichasIdAlternativo.Name = "DgvFichasIdAlternativo"
        Me.DgvFichasIdAlternativo.ReadOnly = True
        Me.DgvFichasIdAlternativo.Width = 94
        '
        'DgvFichasNumeroLegal
        '
        Me.DgvFichasNumeroLegal.DataPropertyName = "numeroLegal"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgvFichasNumeroLegal.DefaultCellStyle = DataGridViewCellStyle6
        Me.DgvFichasNumeroLegal.HeaderText = "Número Legal"
        Me.DgvFichasNumeroLegal.MinimumWidth = 6
        Me.DgvFichasNumeroLegal.Name = "DgvFichasNumeroLegal"
        Me.DgvFichasNumeroLegal.ReadOnly = True
        Me.DgvFichasNumeroLegal.Width = 150
        '
        'DgvFichasNombre
        '
        Me.DgvFichasNombre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DgvFichasNombre.DataPropertyName = "nombre"
        Me.DgvFichasNombre.HeaderText = "Nombre"
        Me.DgvFichasNombre.MinimumWidth = 80
        Me.DgvFichasNombre.Name = "DgvFichasNombre"
        Me.DgvFichasNombre.ReadOnly = True
        '
        'DgvFichasApellidos
        '
        Me.DgvFichasApellidos.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DgvFichasApellidos.DataPropertyName = "apellidos"
        Me.DgvFichasApellidos.HeaderText = "Apellidos"
        Me.DgvFichasApellidos.MinimumWidth = 80
        Me.DgvFichasApellidos.Name = "DgvFichasApellidos"
        Me.DgvFichasApellidos.ReadOnly = True
        '
        'DgvFichasNombreLegal
        '
        Me.DgvFichasNombreLegal.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DgvFichasNombreLegal.DataPropertyName = "idEmpresa"
        Me.DgvFichasNombreLegal.HeaderText = "Empresa"
        Me.DgvFichasNombreLegal.MinimumWidth = 80
        Me.DgvFichasNombreLegal.Name = "DgvFichasNombreLegal"
        Me.DgvFichasNombreLegal.ReadOnly = True
        Me.DgvFichasNombreLegal.Visible = False
        '
        'DgvFichasInicioContrato
        '
        Me.DgvFichasInicioContrato.DataPropertyName = "inicioContrato"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DgvFichasInicioContrato.DefaultCellStyle = DataGridViewCellStyle7
        Me.DgvFichasInicioContrato.HeaderText = "Fecha Inicio"
        Me.DgvFichasInicioContrato.MinimumWidth = 6
        Me.DgvFichasInicioContrato.Name = "DgvFichasInicioContrato"
        Me.DgvFichasInicioContrato.ReadOnly = True
        Me.DgvFichasInicioContrato.Width = 180
        '
        'DgvFichasFinContrato
        '
        Me.DgvFichasFinContrato.DataPropertyName = "finContrato"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DgvFichasFinContrato.DefaultCellStyle = DataGridViewCellStyle8
        Me.DgvFichasFinContrato.HeaderText = "Fecha Fin"
        Me.DgvFichasFinContrato.MinimumWidth = 6
        Me.DgvFichasFinContrato.Name = "DgvFichasFinContrato"
        Me.DgvFichasFinContrato.ReadOnly = True
        Me.DgvFichasFinContrato.Width = 180
        '
        'DgvFichasFinHuellasEnroladas
        '
        Me.DgvFichasFinHuellasEnroladas.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DgvFichasFinHuellasEnroladas.DataPropertyName = "huellasEnroladas"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgvFichasFinHuellasEnroladas.DefaultCellStyle = DataGridViewCellStyle9
        Me.DgvFichasFinHuellasEnroladas.HeaderText = "Huellas"
        Me.DgvFichasFinHuellasEnroladas.MinimumWidth = 6
        Me.DgvFichasFinHuellasEnroladas.Name = "DgvFichasFinHuellasEnroladas"
        Me.DgvFichasFinHuellasEnroladas.ReadOnly = True
        Me.DgvFichasFinHuellasEnroladas.Width = 113
        '
        'DgvFichasBtnEnrolar
        '
        Me.DgvFichasBtnEnrolar.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.DgvFichasBtnEnrolar.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.Color.White
        Me.DgvFichasBtnEnrolar.DefaultCellStyle = DataGridViewCellStyle10
        Me.DgvFichasBtnEnrolar.HeaderText = "Enrolar"
        Me.DgvFichasBtnEnrolar.Image = CType(resources.GetObject("DgvFichasBtnEnrolar.Image"), System.Drawing.Image)
        Me.DgvFichasBtnEnrolar.MinimumWidth = 6
        Me.DgvFichasBtnEnrolar.Name = "DgvFichasBtnEnrolar"
        Me.DgvFichasBtnEnrolar.ReadOnly = True
        Me.DgvFichasBtnEnrolar.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DgvFichasBtnEnrolar.ShowSubItems = False
        Me.DgvFichasBtnEnrolar.Text = Nothing
        Me.DgvFichasBtnEnrolar.Width = 87
        '
        'DgvFichasDesenrolar
        '
        Me.DgvFichasDesenrolar.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.DgvFichasDesenrolar.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.DgvFichasDesenrolar.HeaderText = "Desenrolar"
        Me.DgvFichasDesenrolar.Image = CType(resources.GetObject("DgvFichasDesenrolar.Image"), System.Drawing.Image)
        Me.DgvFichasDesenrolar.MinimumWidth = 6
        Me.DgvFichasDesenrolar.Name = "DgvFichasDesenrolar"
        Me.DgvFichasDesenrolar.ReadOnly = True
        Me.DgvFichasDesenrolar.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DgvFichasDesenrolar.ShowSubItems = False
        Me.DgvFichasDesenrolar.Text = Nothing
        Me.DgvFichasDesenrolar.Width = 123
        '
        'DgvFichasBtnEliminar
        '
        Me.DgvFichasBtnEliminar.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.DgvFichasBtnEliminar.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.DgvFichasBtnEliminar.HeaderText = "Eliminar"
        Me.DgvFichasBtnEliminar.Image = CType(resources.GetObject("DgvFichasBtnEliminar.Image"), System.Drawing.Image)
        Me.DgvFichasBtnEliminar.MinimumWidth = 6
        Me.DgvFichasBtnEliminar.Name = "DgvFichasBtnEliminar"
        Me.DgvFichasBtnEliminar.ReadOnly = True
        Me.DgvFichasBtnEliminar.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DgvFichasBtnEliminar.ShowSubItems = False
        Me.DgvFichasBtnEliminar.Text = Nothing
        Me.DgvFichasBtnEliminar.Width = 95
        '
        'DgvFichasBtnEditar
        '
        Me.DgvFichasBtnEditar.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.DgvFichasBtnEditar.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.DgvFichasBtnEditar.HeaderText = "Editar"
        Me.DgvFichasBtnEditar.Image = CType(resources.GetObject("DgvFichasBtnEditar.Image"), System.Drawing.Image)
        Me.DgvFichasBtnEditar.MinimumWidth = 6
        Me.DgvFichasBtnEditar.Name = "DgvFichasBtnEditar"
        Me.DgvFichasBtnEditar.ReadOnly = True
        Me.DgvFichasBtnEditar.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DgvFichasBtnEditar.ShowSubItems = False
        Me.DgvFichasBtnEditar.Text = Nothing
        Me.DgvFichasBtnEditar.Width = 74
        '
        'DgvFichasIdentificador
        '
        Me.DgvFichasIdentificador.DataPropertyName = "id"
        Me.DgvFichasIdentificador.HeaderText = "Identificador"
        Me.DgvFichasIdentificador.MinimumWidth = 6
        Me.DgvFichasIdentificador.Name = "DgvFichasIdentificador"
        Me.DgvFichasIdentificador.Visible = False
        Me.DgvFichasIdentificador.Width = 125
        '
        'DgvFichasPass
        '
        Me.DgvFichasPass.DataPropertyName = "pass"
        Me.DgvFichasPass.HeaderText = "Pass"
        Me.DgvFichasPass.MinimumWidth = 6
        Me.DgvFichasPass.Name = "DgvFichasPass"
        Me.DgvFichasPass.Visible = False
        Me.DgvFichasPass.Width = 125
        '
        'DgvFichasDescripcionRol
        '
        Me.DgvFichasDescripcionRol.DataPropertyName = "descripcionRol"
        Me.DgvFichasDescripcionRol.HeaderText = "DescripcionRol"
        Me.DgvFichasDescripcionRol.MinimumWidth = 6
        Me.DgvFichasDescripcionRol.Name = "DgvFichasDescripcionRol"
        Me.DgvFichasDescripcionRol.Visible = False
        Me.DgvFichasDescripcionRol.Width = 125
        '
        'dgvFichasNumeroLegalEmpresa
        '
        Me.dgvFichasNumeroLegalEmpresa.DataPropertyName = "numeroLegalEmpresa"
        Me.dgvFichasNumeroLegalEmpresa.HeaderText = "Numero legal empresa"
        Me.dgvFichasNumeroLegalEmpresa.MinimumWidth = 6
        Me.dgvFichasNumeroLegalEmpresa.Name = "dgvFichasNumeroLegalEmpresa"
        Me.dgvFichasNumeroLegalEmpresa.Visible = False
        Me.dgvFichasNumeroLegalEmpresa.Width = 125
        '
        'dgvFichasMailCorporativo
        '
        Me.dgvFichasMailCorporativo.DataPropertyName = "mailCorporativo"
        Me.dgvFichasMailCorporativo.HeaderText = "MailCorportativo"
        Me.dgvFichasMailCorporativo.MinimumWidth = 6
        Me.dgvFichasMailCorporativo.Name = "dgvFichasMailCorporativo"
        Me.dgvFichasMailCorporativo.Visible = False
        Me.dgvFichasMailCorporativo.Width = 125
        '
        'dgvFichasMailPersonal
        '
        Me.dgvFichasMailPersonal.DataPropertyName = "mailPersonal"
        Me.dgvFichasMailPersonal.HeaderText = "Mail Personal"
        Me.dgvFichasMailPersonal.MinimumWidth = 6
        Me.dgvFichasMailPersonal.Name = "dgvFichasMailPersonal"
        Me.dgvFichasMailPersonal.Visible = False
        Me.dgvFichasMailPersonal.Width = 125
        '
        'DgvFichasMovilCorporativo
        '
        Me.DgvFichasMovilCorporativo.DataPropertyName = "movilCorporativo"
        Me.DgvFichasMovilCorporativo.HeaderText = "Movil corporativo"
        Me.DgvFichasMovilCorporativo.MinimumWidth = 6
        Me.DgvFichasMovilCorporativo.Name = "DgvFichasMovilCorporativo"
        Me.DgvFichasMovilCorporativo.Visible = False
        Me.DgvFichasMovilCorporativo.Width = 125
        '
        'DgvFichasMovilPersonal
        '
        Me.DgvFichasMovilPersonal.DataPropertyName = "movilPersonal"
        Me.DgvFichasMovilPersonal.HeaderText = "Movil Personal"
        Me.DgvFichasMovilPersonal.MinimumWidth = 6
        Me.DgvFichasMovilPersonal.Name = "DgvFichasMovilPersonal"
        Me.DgvFichasMovilPersonal.Visible = False
        Me.DgvFichasMovilPersonal.Width = 125
        '
        'FrmUsuariosListar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1264, 681)
        Me.Controls.Add(Me.PanelCuerpo)
        Me.Controls.Add(Me.PanelCabecera)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(1280, 720)
        Me.Name = "FrmUsuariosListar"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Fichas"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.PanelCabecera.ResumeLayout(False)
        Me.PanelCuerpo.ResumeLayout(False)
        CType(Me.DgvFichas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelCabecera As System.Windows.Forms.Panel
    Friend WithEvents PanelCuerpo As System.Windows.Forms.Panel
    Friend WithEvents DgvFichas As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents TxtBuscar As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents BtnNuevo As DevComponents.DotNetBar.ButtonX
    Friend WithEvents DataGridViewButtonXColumn1 As DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents DgvFichasIdAlternativo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgvFichasNumeroLegal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgvFichasNombre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgvFichasApellidos As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgvFichasNombreLegal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgvFichasInicioContrato As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgvFichasFinContrato As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgvFichasFinHuellasEnroladas As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgvFichasBtnEnrolar As DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn
    Friend WithEvents DgvFichasDesenrolar As DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn
    Friend WithEvents DgvFichasBtnEliminar As DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn
    Friend WithEvents DgvFichasBtnEditar As DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn
    Friend WithEvents DgvFichasIdentificador As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgvFichasPass As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgvFichasDescripcionRol As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvFichasNumeroLegalEmpresa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvFichasMailCorporativo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvFichasMailPersonal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgvFichasMovilCorporativo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgvFichasMovilPersonal As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
