<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmUsuariosEnrolar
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmUsuariosEnrolar))
        Me.PanelCuerpo = New System.Windows.Forms.Panel()
        Me.GroupEvents = New System.Windows.Forms.GroupBox()
        Me.ListEvents = New System.Windows.Forms.ListBox()
        Me.EnrollmentControl = New DPFP.Gui.Enrollment.EnrollmentControl()
        Me.PanelCabecera = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.LblNumLegal = New System.Windows.Forms.Label()
        Me.LblNombre = New System.Windows.Forms.Label()
        Me.PanelCabeceraIzq = New System.Windows.Forms.Panel()
        Me.PBImagen = New System.Windows.Forms.PictureBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.BtnGuardar = New DevComponents.DotNetBar.ButtonX()
        Me.PanelCuerpo.SuspendLayout()
        Me.GroupEvents.SuspendLayout()
        Me.PanelCabecera.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.PanelCabeceraIzq.SuspendLayout()
        CType(Me.PBImagen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelCuerpo
        '
        Me.PanelCuerpo.Controls.Add(Me.GroupEvents)
        Me.PanelCuerpo.Controls.Add(Me.EnrollmentControl)
        Me.PanelCuerpo.Controls.Add(Me.PanelCabecera)
        Me.PanelCuerpo.Controls.Add(Me.Panel2)
        Me.PanelCuerpo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelCuerpo.Location = New System.Drawing.Point(0, 0)
        Me.PanelCuerpo.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelCuerpo.Name = "PanelCuerpo"
        Me.PanelCuerpo.Padding = New System.Windows.Forms.Padding(10)
        Me.PanelCuerpo.Size = New System.Drawing.Size(669, 673)
        Me.PanelCuerpo.TabIndex = 7
        '
        'GroupEvents
        '
        Me.GroupEvents.Controls.Add(Me.ListEvents)
        Me.GroupEvents.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupEvents.Location = New System.Drawing.Point(10, 514)
        Me.GroupEvents.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupEvents.Name = "GroupEvents"
        Me.GroupEvents.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupEvents.Size = New System.Drawing.Size(649, 83)
        Me.GroupEvents.TabIndex = 29
        Me.GroupEvents.TabStop = False
        Me.GroupEvents.Text = "Eventos"
        '
        'ListEvents
        '
        Me.ListEvents.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.ListEvents.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListEvents.FormattingEnabled = True
        Me.ListEvents.ItemHeight = 16
        Me.ListEvents.Location = New System.Drawing.Point(4, 19)
        Me.ListEvents.Margin = New System.Windows.Forms.Padding(4)
        Me.ListEvents.Name = "ListEvents"
        Me.ListEvents.Size = New System.Drawing.Size(641, 60)
        Me.ListEvents.TabIndex = 0
        '
        'EnrollmentControl
        '
        Me.EnrollmentControl.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.EnrollmentControl.BackColor = System.Drawing.SystemColors.Control
        Me.EnrollmentControl.EnrolledFingerMask = 0
        Me.EnrollmentControl.Location = New System.Drawing.Point(5, 105)
        Me.EnrollmentControl.Margin = New System.Windows.Forms.Padding(5)
        Me.EnrollmentControl.MaxEnrollFingerCount = 10
        Me.EnrollmentControl.MaximumSize = New System.Drawing.Size(660, 386)
        Me.EnrollmentControl.MinimumSize = New System.Drawing.Size(660, 386)
        Me.EnrollmentControl.Name = "EnrollmentControl"
        Me.EnrollmentControl.ReaderSerialNumber = "00000000-0000-0000-0000-000000000000"
        Me.EnrollmentControl.Size = New System.Drawing.Size(660, 386)
        Me.EnrollmentControl.TabIndex = 28
        '
        'PanelCabecera
        '
        Me.PanelCabecera.Controls.Add(Me.Panel1)
        Me.PanelCabecera.Controls.Add(Me.PanelCabeceraIzq)
        Me.PanelCabecera.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelCabecera.Location = New System.Drawing.Point(10, 10)
        Me.PanelCabecera.Name = "PanelCabecera"
        Me.PanelCabecera.Padding = New System.Windows.Forms.Padding(10)
        Me.PanelCabecera.Size = New System.Drawing.Size(649, 90)
        Me.PanelCabecera.TabIndex = 27
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.LblNumLegal)
        Me.Panel1.Controls.Add(Me.LblNombre)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(123, 10)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(516, 70)
        Me.Panel1.TabIndex = 1
        '
        'LblNumLegal
        '
        Me.LblNumLegal.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblNumLegal.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNumLegal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.LblNumLegal.Location = New System.Drawing.Point(0, 34)
        Me.LblNumLegal.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblNumLegal.Name = "LblNumLegal"
        Me.LblNumLegal.Size = New System.Drawing.Size(516, 45)
        Me.LblNumLegal.TabIndex = 10
        Me.LblNumLegal.Text = "12345678-9"
        '
        'LblNombre
        '
        Me.LblNombre.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombre.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.LblNombre.Location = New System.Drawing.Point(0, 0)
        Me.LblNombre.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblNombre.Name = "LblNombre"
        Me.LblNombre.Size = New System.Drawing.Size(516, 34)
        Me.LblNombre.TabIndex = 9
        Me.LblNombre.Text = "Juan Pérez Soto"
        Me.LblNombre.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'PanelCabeceraIzq
        '
        Me.PanelCabeceraIzq.Controls.Add(Me.PBImagen)
        Me.PanelCabeceraIzq.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelCabeceraIzq.Location = New System.Drawing.Point(10, 10)
        Me.PanelCabeceraIzq.Name = "PanelCabeceraIzq"
        Me.PanelCabeceraIzq.Size = New System.Drawing.Size(113, 70)
        Me.PanelCabeceraIzq.TabIndex = 0
        '
        'PBImagen
        '
        Me.PBImagen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PBImagen.Image = CType(resources.GetObject("PBImagen.Image"), System.Drawing.Image)
        Me.PBImagen.Location = New System.Drawing.Point(0, 0)
        Me.PBImagen.Margin = New System.Windows.Forms.Padding(4)
        Me.PBImagen.Name = "PBImagen"
        Me.PBImagen.Size = New System.Drawing.Size(113, 70)
        Me.PBImagen.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PBImagen.TabIndex = 26
        Me.PBImagen.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.TableLayoutPanel1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(10, 597)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(649, 66)
        Me.Panel2.TabIndex = 30
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.BtnGuardar, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.Padding = New System.Windows.Forms.Padding(10)
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(649, 66)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'BtnGuardar
        '
        Me.BtnGuardar.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnGuardar.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.BtnGuardar.BackColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(195, Byte), Integer))
        Me.BtnGuardar.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.BtnGuardar.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BtnGuardar.Location = New System.Drawing.Point(221, 14)
        Me.BtnGuardar.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnGuardar.Name = "BtnGuardar"
        Me.BtnGuardar.Size = New System.Drawing.Size(206, 38)
        Me.BtnGuardar.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.BtnGuardar.TabIndex = 3
        Me.BtnGuardar.Text = "Guardar"
        Me.BtnGuardar.TextColor = System.Drawing.Color.White
        '
        'FrmUsuariosEnrolar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(669, 673)
        Me.Controls.Add(Me.PanelCuerpo)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(687, 720)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(687, 720)
        Me.Name = "FrmUsuariosEnrolar"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Seleccione"
        Me.TopMost = True
        Me.PanelCuerpo.ResumeLayout(False)
        Me.GroupEvents.ResumeLayout(False)
        Me.PanelCabecera.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.PanelCabeceraIzq.ResumeLayout(False)
        CType(Me.PBImagen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelCuerpo As System.Windows.Forms.Panel
    Friend WithEvents LblNumLegal As System.Windows.Forms.Label
    Friend WithEvents LblNombre As System.Windows.Forms.Label
    Friend WithEvents PBImagen As System.Windows.Forms.PictureBox
    Friend WithEvents PanelCabecera As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PanelCabeceraIzq As System.Windows.Forms.Panel
    Friend WithEvents EnrollmentControl As DPFP.Gui.Enrollment.EnrollmentControl
    Private WithEvents GroupEvents As System.Windows.Forms.GroupBox
    Private WithEvents ListEvents As System.Windows.Forms.ListBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents BtnGuardar As DevComponents.DotNetBar.ButtonX
End Class
