<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDatiVaporSaturo
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmDatiVaporSaturo))
        Me.GrdDatiVaporSaturo = New System.Windows.Forms.DataGridView()
        Me.Temperatura = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Pressione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.v_i = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.v_s = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.h_i = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.h_vs = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.h_s = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BdvDatiVaporSaturo = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorAddNewItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorCountItem = New System.Windows.Forms.ToolStripLabel()
        Me.BindingNavigatorDeleteItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMoveFirstItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMovePreviousItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorPositionItem = New System.Windows.Forms.ToolStripTextBox()
        Me.BindingNavigatorSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorMoveNextItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMoveLastItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.TxtFiltroTemperatura = New System.Windows.Forms.ToolStripTextBox()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.CmdChiudi = New System.Windows.Forms.Button()
        Me.CmdStampa = New System.Windows.Forms.Button()
        Me.EtiTemperatura = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.EtiPressione = New System.Windows.Forms.Label()
        Me.TxtTemperatura = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        CType(Me.GrdDatiVaporSaturo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BdvDatiVaporSaturo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BdvDatiVaporSaturo.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'GrdDatiVaporSaturo
        '
        Me.GrdDatiVaporSaturo.AllowUserToAddRows = False
        Me.GrdDatiVaporSaturo.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GrdDatiVaporSaturo.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GrdDatiVaporSaturo.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.GrdDatiVaporSaturo.ColumnHeadersHeight = 35
        Me.GrdDatiVaporSaturo.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Temperatura, Me.Pressione, Me.v_i, Me.v_s, Me.h_i, Me.h_vs, Me.h_s})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.Format = "N2"
        DataGridViewCellStyle3.NullValue = Nothing
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GrdDatiVaporSaturo.DefaultCellStyle = DataGridViewCellStyle3
        Me.GrdDatiVaporSaturo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GrdDatiVaporSaturo.Location = New System.Drawing.Point(0, 87)
        Me.GrdDatiVaporSaturo.Name = "GrdDatiVaporSaturo"
        Me.GrdDatiVaporSaturo.RowHeadersWidth = 25
        Me.GrdDatiVaporSaturo.Size = New System.Drawing.Size(725, 461)
        Me.GrdDatiVaporSaturo.TabIndex = 79
        '
        'Temperatura
        '
        Me.Temperatura.DataPropertyName = "Temperatura"
        Me.Temperatura.HeaderText = "Temp.  (°C)"
        Me.Temperatura.Name = "Temperatura"
        Me.Temperatura.Width = 50
        '
        'Pressione
        '
        Me.Pressione.DataPropertyName = "Pressione"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.Format = "N0"
        DataGridViewCellStyle4.Padding = New System.Windows.Forms.Padding(0, 0, 10, 0)
        Me.Pressione.DefaultCellStyle = DataGridViewCellStyle4
        Me.Pressione.HeaderText = "Pressione"
        Me.Pressione.Name = "Pressione"
        '
        'v_i
        '
        Me.v_i.DataPropertyName = "v_i"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.Format = "N7"
        DataGridViewCellStyle5.NullValue = Nothing
        DataGridViewCellStyle5.Padding = New System.Windows.Forms.Padding(0, 0, 10, 0)
        Me.v_i.DefaultCellStyle = DataGridViewCellStyle5
        Me.v_i.HeaderText = "vi  (m3/kg)"
        Me.v_i.Name = "v_i"
        '
        'v_s
        '
        Me.v_s.DataPropertyName = "v_s"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.Format = "N3"
        DataGridViewCellStyle6.Padding = New System.Windows.Forms.Padding(0, 0, 10, 0)
        Me.v_s.DefaultCellStyle = DataGridViewCellStyle6
        Me.v_s.HeaderText = "vs  (m3/kg)"
        Me.v_s.Name = "v_s"
        Me.v_s.Width = 90
        '
        'h_i
        '
        Me.h_i.DataPropertyName = "h_i"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle7.Format = "N2"
        DataGridViewCellStyle7.Padding = New System.Windows.Forms.Padding(0, 0, 10, 0)
        Me.h_i.DefaultCellStyle = DataGridViewCellStyle7
        Me.h_i.HeaderText = "hi  (kJ/kg)"
        Me.h_i.Name = "h_i"
        Me.h_i.Width = 90
        '
        'h_vs
        '
        Me.h_vs.DataPropertyName = "h_vs"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle8.Format = "N2"
        DataGridViewCellStyle8.Padding = New System.Windows.Forms.Padding(0, 0, 10, 0)
        Me.h_vs.DefaultCellStyle = DataGridViewCellStyle8
        Me.h_vs.HeaderText = "hvs  (kJ/kg)"
        Me.h_vs.Name = "h_vs"
        Me.h_vs.Width = 90
        '
        'h_s
        '
        Me.h_s.DataPropertyName = "h_s"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle9.Format = "N1"
        DataGridViewCellStyle9.Padding = New System.Windows.Forms.Padding(0, 0, 10, 0)
        Me.h_s.DefaultCellStyle = DataGridViewCellStyle9
        Me.h_s.HeaderText = "hs  (kJ/kg)"
        Me.h_s.Name = "h_s"
        Me.h_s.Width = 90
        '
        'BdvDatiVaporSaturo
        '
        Me.BdvDatiVaporSaturo.AddNewItem = Me.BindingNavigatorAddNewItem
        Me.BdvDatiVaporSaturo.CountItem = Me.BindingNavigatorCountItem
        Me.BdvDatiVaporSaturo.DeleteItem = Me.BindingNavigatorDeleteItem
        Me.BdvDatiVaporSaturo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BdvDatiVaporSaturo.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorSeparator2, Me.BindingNavigatorAddNewItem, Me.BindingNavigatorDeleteItem, Me.TxtFiltroTemperatura})
        Me.BdvDatiVaporSaturo.Location = New System.Drawing.Point(0, 548)
        Me.BdvDatiVaporSaturo.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.BdvDatiVaporSaturo.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.BdvDatiVaporSaturo.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.BdvDatiVaporSaturo.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.BdvDatiVaporSaturo.Name = "BdvDatiVaporSaturo"
        Me.BdvDatiVaporSaturo.PositionItem = Me.BindingNavigatorPositionItem
        Me.BdvDatiVaporSaturo.Size = New System.Drawing.Size(725, 25)
        Me.BdvDatiVaporSaturo.TabIndex = 80
        Me.BdvDatiVaporSaturo.Text = "BindingNavigator1"
        '
        'BindingNavigatorAddNewItem
        '
        Me.BindingNavigatorAddNewItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorAddNewItem.Enabled = False
        Me.BindingNavigatorAddNewItem.Image = CType(resources.GetObject("BindingNavigatorAddNewItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorAddNewItem.Name = "BindingNavigatorAddNewItem"
        Me.BindingNavigatorAddNewItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorAddNewItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorAddNewItem.Text = "Aggiungi nuovo"
        '
        'BindingNavigatorCountItem
        '
        Me.BindingNavigatorCountItem.Name = "BindingNavigatorCountItem"
        Me.BindingNavigatorCountItem.Size = New System.Drawing.Size(34, 22)
        Me.BindingNavigatorCountItem.Text = "di {0}"
        Me.BindingNavigatorCountItem.ToolTipText = "Numero totale di elementi"
        '
        'BindingNavigatorDeleteItem
        '
        Me.BindingNavigatorDeleteItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorDeleteItem.Enabled = False
        Me.BindingNavigatorDeleteItem.Image = CType(resources.GetObject("BindingNavigatorDeleteItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorDeleteItem.Name = "BindingNavigatorDeleteItem"
        Me.BindingNavigatorDeleteItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorDeleteItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorDeleteItem.Text = "Elimina"
        '
        'BindingNavigatorMoveFirstItem
        '
        Me.BindingNavigatorMoveFirstItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveFirstItem.Image = CType(resources.GetObject("BindingNavigatorMoveFirstItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveFirstItem.Name = "BindingNavigatorMoveFirstItem"
        Me.BindingNavigatorMoveFirstItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveFirstItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveFirstItem.Text = "Sposta in prima posizione"
        '
        'BindingNavigatorMovePreviousItem
        '
        Me.BindingNavigatorMovePreviousItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMovePreviousItem.Image = CType(resources.GetObject("BindingNavigatorMovePreviousItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMovePreviousItem.Name = "BindingNavigatorMovePreviousItem"
        Me.BindingNavigatorMovePreviousItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMovePreviousItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMovePreviousItem.Text = "Sposta indietro"
        '
        'BindingNavigatorSeparator
        '
        Me.BindingNavigatorSeparator.Name = "BindingNavigatorSeparator"
        Me.BindingNavigatorSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorPositionItem
        '
        Me.BindingNavigatorPositionItem.AccessibleName = "Posizione"
        Me.BindingNavigatorPositionItem.AutoSize = False
        Me.BindingNavigatorPositionItem.Name = "BindingNavigatorPositionItem"
        Me.BindingNavigatorPositionItem.Size = New System.Drawing.Size(50, 21)
        Me.BindingNavigatorPositionItem.Text = "0"
        Me.BindingNavigatorPositionItem.ToolTipText = "Posizione corrente"
        '
        'BindingNavigatorSeparator1
        '
        Me.BindingNavigatorSeparator1.Name = "BindingNavigatorSeparator1"
        Me.BindingNavigatorSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorMoveNextItem
        '
        Me.BindingNavigatorMoveNextItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveNextItem.Image = CType(resources.GetObject("BindingNavigatorMoveNextItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveNextItem.Name = "BindingNavigatorMoveNextItem"
        Me.BindingNavigatorMoveNextItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveNextItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveNextItem.Text = "Sposta avanti"
        '
        'BindingNavigatorMoveLastItem
        '
        Me.BindingNavigatorMoveLastItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveLastItem.Image = CType(resources.GetObject("BindingNavigatorMoveLastItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveLastItem.Name = "BindingNavigatorMoveLastItem"
        Me.BindingNavigatorMoveLastItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveLastItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveLastItem.Text = "Sposta in ultima posizione"
        '
        'BindingNavigatorSeparator2
        '
        Me.BindingNavigatorSeparator2.Name = "BindingNavigatorSeparator2"
        Me.BindingNavigatorSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'TxtFiltroTemperatura
        '
        Me.TxtFiltroTemperatura.BackColor = System.Drawing.SystemColors.Info
        Me.TxtFiltroTemperatura.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtFiltroTemperatura.Name = "TxtFiltroTemperatura"
        Me.TxtFiltroTemperatura.Size = New System.Drawing.Size(150, 25)
        '
        'Panel6
        '
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.CmdChiudi)
        Me.Panel6.Controls.Add(Me.CmdStampa)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(725, 30)
        Me.Panel6.TabIndex = 81
        Me.Panel6.TabStop = True
        '
        'CmdChiudi
        '
        Me.CmdChiudi.BackColor = System.Drawing.SystemColors.Control
        Me.CmdChiudi.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.CmdChiudi.Dock = System.Windows.Forms.DockStyle.Right
        Me.CmdChiudi.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdChiudi.ForeColor = System.Drawing.Color.Black
        Me.CmdChiudi.Location = New System.Drawing.Point(616, 0)
        Me.CmdChiudi.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.CmdChiudi.Name = "CmdChiudi"
        Me.CmdChiudi.Size = New System.Drawing.Size(107, 28)
        Me.CmdChiudi.TabIndex = 5
        Me.CmdChiudi.TabStop = False
        Me.CmdChiudi.Text = "&Chiudi"
        Me.CmdChiudi.UseVisualStyleBackColor = False
        '
        'CmdStampa
        '
        Me.CmdStampa.BackColor = System.Drawing.SystemColors.Control
        Me.CmdStampa.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.CmdStampa.Dock = System.Windows.Forms.DockStyle.Left
        Me.CmdStampa.Enabled = False
        Me.CmdStampa.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdStampa.ForeColor = System.Drawing.Color.Black
        Me.CmdStampa.Location = New System.Drawing.Point(0, 0)
        Me.CmdStampa.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.CmdStampa.Name = "CmdStampa"
        Me.CmdStampa.Size = New System.Drawing.Size(107, 28)
        Me.CmdStampa.TabIndex = 0
        Me.CmdStampa.TabStop = False
        Me.CmdStampa.Text = "Stampa"
        Me.CmdStampa.UseVisualStyleBackColor = False
        '
        'EtiTemperatura
        '
        Me.EtiTemperatura.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiTemperatura.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiTemperatura.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiTemperatura.Location = New System.Drawing.Point(529, 50)
        Me.EtiTemperatura.Margin = New System.Windows.Forms.Padding(0)
        Me.EtiTemperatura.Name = "EtiTemperatura"
        Me.EtiTemperatura.Size = New System.Drawing.Size(65, 22)
        Me.EtiTemperatura.TabIndex = 93
        Me.EtiTemperatura.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(445, 54)
        Me.Label6.Margin = New System.Windows.Forms.Padding(0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(78, 15)
        Me.Label6.TabIndex = 92
        Me.Label6.Text = "Temperatura"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(176, 54)
        Me.Label2.Margin = New System.Windows.Forms.Padding(0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(62, 15)
        Me.Label2.TabIndex = 91
        Me.Label2.Text = "Pressione"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(364, 54)
        Me.Label1.Margin = New System.Windows.Forms.Padding(0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(22, 15)
        Me.Label1.TabIndex = 90
        Me.Label1.Text = "Pa"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'EtiPressione
        '
        Me.EtiPressione.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiPressione.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiPressione.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiPressione.Location = New System.Drawing.Point(245, 50)
        Me.EtiPressione.Margin = New System.Windows.Forms.Padding(0)
        Me.EtiPressione.Name = "EtiPressione"
        Me.EtiPressione.Size = New System.Drawing.Size(112, 22)
        Me.EtiPressione.TabIndex = 89
        Me.EtiPressione.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtTemperatura
        '
        Me.TxtTemperatura.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTemperatura.Location = New System.Drawing.Point(101, 50)
        Me.TxtTemperatura.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtTemperatura.MaxLength = 7
        Me.TxtTemperatura.Name = "TxtTemperatura"
        Me.TxtTemperatura.Size = New System.Drawing.Size(62, 22)
        Me.TxtTemperatura.TabIndex = 87
        Me.TxtTemperatura.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(19, 54)
        Me.Label23.Margin = New System.Windows.Forms.Padding(0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(78, 15)
        Me.Label23.TabIndex = 88
        Me.Label23.Text = "Temperatura"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FrmDatiVaporSaturo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(725, 573)
        Me.Controls.Add(Me.EtiTemperatura)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.EtiPressione)
        Me.Controls.Add(Me.TxtTemperatura)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.GrdDatiVaporSaturo)
        Me.Controls.Add(Me.BdvDatiVaporSaturo)
        Me.Name = "FrmDatiVaporSaturo"
        Me.Text = "Tabella Dati Vapor Saturo"
        CType(Me.GrdDatiVaporSaturo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BdvDatiVaporSaturo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BdvDatiVaporSaturo.ResumeLayout(False)
        Me.BdvDatiVaporSaturo.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GrdDatiVaporSaturo As System.Windows.Forms.DataGridView
    Friend WithEvents BdvDatiVaporSaturo As System.Windows.Forms.BindingNavigator
    Friend WithEvents BindingNavigatorAddNewItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorCountItem As System.Windows.Forms.ToolStripLabel
    Friend WithEvents BindingNavigatorDeleteItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveFirstItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMovePreviousItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorPositionItem As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents BindingNavigatorSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorMoveNextItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveLastItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TxtFiltroTemperatura As System.Windows.Forms.ToolStripTextBox
    Private WithEvents Panel6 As System.Windows.Forms.Panel
    Private WithEvents CmdChiudi As System.Windows.Forms.Button
    Private WithEvents CmdStampa As System.Windows.Forms.Button
    Friend WithEvents EtiTemperatura As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents EtiPressione As System.Windows.Forms.Label
    Friend WithEvents TxtTemperatura As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Temperatura As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Pressione As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents v_i As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents v_s As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents h_i As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents h_vs As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents h_s As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
