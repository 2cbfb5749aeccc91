<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMenuPrincipal
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMenuPrincipal))
        Me.PanelPie = New System.Windows.Forms.Panel()
        Me.LblAyuda = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lblUltimoRegistro = New System.Windows.Forms.Label()
        Me.PanelCabecera = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.LinkMarcarClave = New System.Windows.Forms.LinkLabel()
        Me.LblFecha = New System.Windows.Forms.Label()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.VerificationControl = New DPFP.Gui.Verification.VerificationControl()
        Me.BtnIngresoMenuSecundario = New DevComponents.DotNetBar.ButtonX()
        Me.PanelCuerpo = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.PanelReloj = New System.Windows.Forms.Panel()
        Me.PanelFechaHora = New System.Windows.Forms.Panel()
        Me.LblHora = New System.Windows.Forms.Label()
        Me.PanelPictureBox = New System.Windows.Forms.Panel()
        Me.PBImagen = New System.Windows.Forms.PictureBox()
        Me.PanelRelojPie = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.PanelCategoriaAcceso = New System.Windows.Forms.TableLayoutPanel()
        Me.PanelBtnEntrada = New System.Windows.Forms.Panel()
        Me.BtnEntrada = New DevComponents.DotNetBar.ButtonX()
        Me.barraBtnEntrada = New System.Windows.Forms.Panel()
        Me.PanelBtnSalida = New System.Windows.Forms.Panel()
        Me.BtnSalida = New DevComponents.DotNetBar.ButtonX()
        Me.barraBtnSalida = New System.Windows.Forms.Panel()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.PanelPie.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.PanelCabecera.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.PanelCuerpo.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.PanelReloj.SuspendLayout()
        Me.PanelFechaHora.SuspendLayout()
        Me.PanelPictureBox.SuspendLayout()
        CType(Me.PBImagen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelCategoriaAcceso.SuspendLayout()
        Me.PanelBtnEntrada.SuspendLayout()
        Me.PanelBtnSalida.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelPie
        '
        Me.PanelPie.Controls.Add(Me.LblAyuda)
        Me.PanelPie.Controls.Add(Me.Panel2)
        Me.PanelPie.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelPie.Location = New System.Drawing.Point(0, 590)
        Me.PanelPie.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelPie.Name = "PanelPie"
        Me.PanelPie.Size = New System.Drawing.Size(1280, 129)
        Me.PanelPie.TabIndex = 0
        '
        'LblAyuda
        '
        Me.LblAyuda.BackColor = System.Drawing.Color.White
        Me.LblAyuda.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblAyuda.Font = New System.Drawing.Font("Microsoft Sans Serif", 28.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAyuda.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(195, Byte), Integer))
        Me.LblAyuda.Location = New System.Drawing.Point(0, 0)
        Me.LblAyuda.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblAyuda.Name = "LblAyuda"
        Me.LblAyuda.Size = New System.Drawing.Size(1280, 85)
        Me.LblAyuda.TabIndex = 23
        Me.LblAyuda.Text = "Coloque su dedo sobre el lector"
        Me.LblAyuda.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.lblUltimoRegistro)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 85)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1280, 44)
        Me.Panel2.TabIndex = 24
        '
        'lblUltimoRegistro
        '
        Me.lblUltimoRegistro.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblUltimoRegistro.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUltimoRegistro.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.lblUltimoRegistro.Location = New System.Drawing.Point(0, 0)
        Me.lblUltimoRegistro.Name = "lblUltimoRegistro"
        Me.lblUltimoRegistro.Size = New System.Drawing.Size(1280, 44)
        Me.lblUltimoRegistro.TabIndex = 0
        Me.lblUltimoRegistro.Text = "..."
        Me.lblUltimoRegistro.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PanelCabecera
        '
        Me.PanelCabecera.BackColor = System.Drawing.Color.Transparent
        Me.PanelCabecera.Controls.Add(Me.TableLayoutPanel2)
        Me.PanelCabecera.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelCabecera.Location = New System.Drawing.Point(0, 0)
        Me.PanelCabecera.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelCabecera.Name = "PanelCabecera"
        Me.PanelCabecera.Size = New System.Drawing.Size(1280, 97)
        Me.PanelCabecera.TabIndex = 1
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 3
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 34.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.LinkMarcarClave, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.LblFecha, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.TableLayoutPanel3, 2, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(1280, 97)
        Me.TableLayoutPanel2.TabIndex = 23
        '
        'LinkMarcarClave
        '
        Me.LinkMarcarClave.ActiveLinkColor = System.Drawing.Color.RosyBrown
        Me.LinkMarcarClave.DisabledLinkColor = System.Drawing.Color.Gray
        Me.LinkMarcarClave.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LinkMarcarClave.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold)
        Me.LinkMarcarClave.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkMarcarClave.LinkColor = System.Drawing.Color.Gray
        Me.LinkMarcarClave.Location = New System.Drawing.Point(4, 0)
        Me.LinkMarcarClave.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkMarcarClave.Name = "LinkMarcarClave"
        Me.LinkMarcarClave.Size = New System.Drawing.Size(414, 97)
        Me.LinkMarcarClave.TabIndex = 0
        Me.LinkMarcarClave.TabStop = True
        Me.LinkMarcarClave.Text = "Marcar con clave"
        Me.LinkMarcarClave.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LinkMarcarClave.VisitedLinkColor = System.Drawing.Color.Gray
        '
        'LblFecha
        '
        Me.LblFecha.BackColor = System.Drawing.Color.Transparent
        Me.LblFecha.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblFecha.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold)
        Me.LblFecha.ForeColor = System.Drawing.Color.DimGray
        Me.LblFecha.Location = New System.Drawing.Point(426, 0)
        Me.LblFecha.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblFecha.Name = "LblFecha"
        Me.LblFecha.Padding = New System.Windows.Forms.Padding(30, 0, 0, 0)
        Me.LblFecha.Size = New System.Drawing.Size(427, 97)
        Me.LblFecha.TabIndex = 22
        Me.LblFecha.Text = "Viernes 29-07-2022"
        Me.LblFecha.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 3
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 28.91566!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 71.08434!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 95.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.VerificationControl, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.BtnIngresoMenuSecundario, 2, 0)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(860, 3)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(417, 91)
        Me.TableLayoutPanel3.TabIndex = 23
        '
        'VerificationControl
        '
        Me.VerificationControl.Active = True
        Me.VerificationControl.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.VerificationControl.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.VerificationControl.Location = New System.Drawing.Point(22, 10)
        Me.VerificationControl.Margin = New System.Windows.Forms.Padding(5)
        Me.VerificationControl.Name = "VerificationControl"
        Me.VerificationControl.ReaderSerialNumber = "00000000-0000-0000-0000-000000000000"
        Me.VerificationControl.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.VerificationControl.Size = New System.Drawing.Size(66, 71)
        Me.VerificationControl.TabIndex = 7
        '
        'BtnIngresoMenuSecundario
        '
        Me.BtnIngresoMenuSecundario.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnIngresoMenuSecundario.BackColor = System.Drawing.Color.White
        Me.BtnIngresoMenuSecundario.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BtnIngresoMenuSecundario.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.BtnIngresoMenuSecundario.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BtnIngresoMenuSecundario.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BtnIngresoMenuSecundario.Image = My.Resources.usuarioX1
        Me.BtnIngresoMenuSecundario.Location = New System.Drawing.Point(325, 4)
        Me.BtnIngresoMenuSecundario.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnIngresoMenuSecundario.Name = "BtnIngresoMenuSecundario"
        Me.BtnIngresoMenuSecundario.Size = New System.Drawing.Size(88, 83)
        Me.BtnIngresoMenuSecundario.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.BtnIngresoMenuSecundario.TabIndex = 18
        Me.BtnIngresoMenuSecundario.TabStop = False
        Me.BtnIngresoMenuSecundario.TextColor = System.Drawing.Color.DimGray
        '
        'PanelCuerpo
        '
        Me.PanelCuerpo.Controls.Add(Me.TableLayoutPanel1)
        Me.PanelCuerpo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelCuerpo.Location = New System.Drawing.Point(0, 97)
        Me.PanelCuerpo.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelCuerpo.Name = "PanelCuerpo"
        Me.PanelCuerpo.Size = New System.Drawing.Size(1280, 493)
        Me.PanelCuerpo.TabIndex = 2
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.PanelReloj, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel1, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel3, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelCategoriaAcceso, 0, 2)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 45.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 55.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1280, 493)
        Me.TableLayoutPanel1.TabIndex = 18
        '
        'PanelReloj
        '
        Me.PanelReloj.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PanelReloj.Controls.Add(Me.PanelFechaHora)
        Me.PanelReloj.Controls.Add(Me.PanelPictureBox)
        Me.PanelReloj.Controls.Add(Me.PanelRelojPie)
        Me.PanelReloj.Location = New System.Drawing.Point(110, 27)
        Me.PanelReloj.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelReloj.MinimumSize = New System.Drawing.Size(741, 333)
        Me.PanelReloj.Name = "PanelReloj"
        Me.PanelReloj.Size = New System.Drawing.Size(1060, 333)
        Me.PanelReloj.TabIndex = 17
        '
        'PanelFechaHora
        '
        Me.PanelFechaHora.Controls.Add(Me.LblHora)
        Me.PanelFechaHora.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelFechaHora.Location = New System.Drawing.Point(247, 0)
        Me.PanelFechaHora.Name = "PanelFechaHora"
        Me.PanelFechaHora.Size = New System.Drawing.Size(813, 312)
        Me.PanelFechaHora.TabIndex = 27
        '
        'LblHora
        '
        Me.LblHora.BackColor = System.Drawing.Color.FloralWhite
        Me.LblHora.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblHora.Font = New System.Drawing.Font("Microsoft Sans Serif", 80.0!, System.Drawing.FontStyle.Bold)
        Me.LblHora.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.LblHora.Location = New System.Drawing.Point(0, 0)
        Me.LblHora.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblHora.Name = "LblHora"
        Me.LblHora.Size = New System.Drawing.Size(813, 312)
        Me.LblHora.TabIndex = 23
        Me.LblHora.Text = "10:16 AM"
        Me.LblHora.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelPictureBox
        '
        Me.PanelPictureBox.BackColor = System.Drawing.Color.FloralWhite
        Me.PanelPictureBox.Controls.Add(Me.PBImagen)
        Me.PanelPictureBox.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelPictureBox.Location = New System.Drawing.Point(0, 0)
        Me.PanelPictureBox.Name = "PanelPictureBox"
        Me.PanelPictureBox.Padding = New System.Windows.Forms.Padding(10)
        Me.PanelPictureBox.Size = New System.Drawing.Size(247, 312)
        Me.PanelPictureBox.TabIndex = 25
        '
        'PBImagen
        '
        Me.PBImagen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PBImagen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PBImagen.Image = My.Resources._001_huella_dactilar
        Me.PBImagen.Location = New System.Drawing.Point(10, 10)
        Me.PBImagen.Margin = New System.Windows.Forms.Padding(4)
        Me.PBImagen.Name = "PBImagen"
        Me.PBImagen.Size = New System.Drawing.Size(227, 292)
        Me.PBImagen.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PBImagen.TabIndex = 21
        Me.PBImagen.TabStop = False
        '
        'PanelRelojPie
        '
        Me.PanelRelojPie.BackColor = System.Drawing.Color.Transparent
        Me.PanelRelojPie.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelRelojPie.Location = New System.Drawing.Point(0, 312)
        Me.PanelRelojPie.Name = "PanelRelojPie"
        Me.PanelRelojPie.Size = New System.Drawing.Size(1060, 21)
        Me.PanelRelojPie.TabIndex = 26
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(3, 467)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1274, 23)
        Me.Panel1.TabIndex = 25
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(3, 3)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1274, 17)
        Me.Panel3.TabIndex = 26
        '
        'PanelCategoriaAcceso
        '
        Me.PanelCategoriaAcceso.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PanelCategoriaAcceso.ColumnCount = 2
        Me.PanelCategoriaAcceso.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.PanelCategoriaAcceso.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.PanelCategoriaAcceso.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.PanelCategoriaAcceso.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.PanelCategoriaAcceso.Controls.Add(Me.PanelBtnEntrada, 0, 0)
        Me.PanelCategoriaAcceso.Controls.Add(Me.PanelBtnSalida, 1, 0)
        Me.PanelCategoriaAcceso.Location = New System.Drawing.Point(40, 367)
        Me.PanelCategoriaAcceso.MaximumSize = New System.Drawing.Size(1200, 80)
        Me.PanelCategoriaAcceso.Name = "PanelCategoriaAcceso"
        Me.PanelCategoriaAcceso.RowCount = 1
        Me.PanelCategoriaAcceso.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.PanelCategoriaAcceso.Size = New System.Drawing.Size(1200, 80)
        Me.PanelCategoriaAcceso.TabIndex = 24
        '
        'PanelBtnEntrada
        '
        Me.PanelBtnEntrada.Controls.Add(Me.BtnEntrada)
        Me.PanelBtnEntrada.Controls.Add(Me.barraBtnEntrada)
        Me.PanelBtnEntrada.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelBtnEntrada.Location = New System.Drawing.Point(3, 3)
        Me.PanelBtnEntrada.Name = "PanelBtnEntrada"
        Me.PanelBtnEntrada.Size = New System.Drawing.Size(594, 74)
        Me.PanelBtnEntrada.TabIndex = 0
        '
        'BtnEntrada
        '
        Me.BtnEntrada.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnEntrada.BackColor = System.Drawing.Color.White
        Me.BtnEntrada.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.BtnEntrada.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BtnEntrada.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BtnEntrada.Location = New System.Drawing.Point(0, 0)
        Me.BtnEntrada.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnEntrada.Name = "BtnEntrada"
        Me.BtnEntrada.Size = New System.Drawing.Size(594, 64)
        Me.BtnEntrada.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.BtnEntrada.TabIndex = 17
        Me.BtnEntrada.TabStop = False
        Me.BtnEntrada.Text = "Entrada"
        Me.BtnEntrada.TextColor = System.Drawing.Color.DimGray
        '
        'barraBtnEntrada
        '
        Me.barraBtnEntrada.BackColor = System.Drawing.Color.LightSalmon
        Me.barraBtnEntrada.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barraBtnEntrada.Location = New System.Drawing.Point(0, 64)
        Me.barraBtnEntrada.Name = "barraBtnEntrada"
        Me.barraBtnEntrada.Size = New System.Drawing.Size(594, 10)
        Me.barraBtnEntrada.TabIndex = 18
        '
        'PanelBtnSalida
        '
        Me.PanelBtnSalida.Controls.Add(Me.BtnSalida)
        Me.PanelBtnSalida.Controls.Add(Me.barraBtnSalida)
        Me.PanelBtnSalida.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelBtnSalida.Location = New System.Drawing.Point(603, 3)
        Me.PanelBtnSalida.Name = "PanelBtnSalida"
        Me.PanelBtnSalida.Size = New System.Drawing.Size(594, 74)
        Me.PanelBtnSalida.TabIndex = 0
        '
        'BtnSalida
        '
        Me.BtnSalida.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnSalida.BackColor = System.Drawing.Color.White
        Me.BtnSalida.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.BtnSalida.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BtnSalida.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BtnSalida.Location = New System.Drawing.Point(0, 0)
        Me.BtnSalida.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnSalida.Name = "BtnSalida"
        Me.BtnSalida.Size = New System.Drawing.Size(594, 64)
        Me.BtnSalida.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.BtnSalida.TabIndex = 17
        Me.BtnSalida.TabStop = False
        Me.BtnSalida.Text = "Salida"
        Me.BtnSalida.TextColor = System.Drawing.Color.DimGray
        '
        'barraBtnSalida
        '
        Me.barraBtnSalida.BackColor = System.Drawing.Color.LightSalmon
        Me.barraBtnSalida.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barraBtnSalida.Location = New System.Drawing.Point(0, 64)
        Me.barraBtnSalida.Name = "barraBtnSalida"
        Me.barraBtnSalida.Size = New System.Drawing.Size(594, 10)
        Me.barraBtnSalida.TabIndex = 18
        Me.barraBtnSalida.Visible = False
        '
        'BackgroundWorker1
        '
        '
        'FrmMenuPrincipal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1280, 719)
        Me.Controls.Add(Me.PanelCuerpo)
        Me.Controls.Add(Me.PanelCabecera)
        Me.Controls.Add(Me.PanelPie)
        Me.ForeColor = System.Drawing.Color.White
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(1280, 720)
        Me.Name = "FrmMenuPrincipal"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PeldarexERP"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.PanelPie.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.PanelCabecera.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.PanelCuerpo.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.PanelReloj.ResumeLayout(False)
        Me.PanelFechaHora.ResumeLayout(False)
        Me.PanelPictureBox.ResumeLayout(False)
        CType(Me.PBImagen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelCategoriaAcceso.ResumeLayout(False)
        Me.PanelBtnEntrada.ResumeLayout(False)
        Me.PanelBtnSalida.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelPie As Panel
    Friend WithEvents PanelCabecera As Panel
    Friend WithEvents LinkMarcarClave As LinkLabel
    Friend WithEvents PanelCuerpo As Panel
    Friend WithEvents PanelReloj As Panel
    Friend WithEvents LblFecha As Label
    Friend WithEvents BtnEntrada As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LblHora As Label
    Friend WithEvents LblAyuda As Label
    Friend WithEvents PanelFechaHora As Panel
    Friend WithEvents PanelPictureBox As Panel
    Friend WithEvents PanelRelojPie As Panel
    Friend WithEvents PanelCategoriaAcceso As TableLayoutPanel
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Panel3 As Panel
    Friend WithEvents PanelBtnEntrada As Panel
    Friend WithEvents barraBtnEntrada As Panel
    Friend WithEvents PanelBtnSalida As Panel
    Friend WithEvents BtnSalida As DevComponents.DotNetBar.ButtonX
    Friend WithEvents barraBtnSalida As Panel
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel3 As TableLayoutPanel
    Friend WithEvents PBImagen As PictureBox
    Friend WithEvents VerificationControl As DPFP.Gui.Verification.VerificationControl
    Friend WithEvents BtnIngresoMenuSecundario As DevComponents.DotNetBar.ButtonX
    Friend WithEvents lblUltimoRegistro As Label
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
End Class
