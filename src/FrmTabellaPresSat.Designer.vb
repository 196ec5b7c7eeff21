<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmTabellaPresSat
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
        Dim DataGridViewCellStyle221 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle224 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle222 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle223 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmTabellaPresSat))
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.CmdChiudi = New System.Windows.Forms.Button()
        Me.CmdStampa = New System.Windows.Forms.Button()
        Me.GrdPvsFornita = New System.Windows.Forms.DataGridView()
        Me.Temperatura = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.T0_0 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.T_0_1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.T0_2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.T0_3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.T0_4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.T0_5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.T0_6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.T0_7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.T0_8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.T0_9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.T0_10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BdvPressioneSaturazione = New System.Windows.Forms.BindingNavigator(Me.components)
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
        Me.DtsMateriali = New DiagrammaPsicrometrico.DtsMateriali()
        Me.TxtTemperatura = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.EtiPressione = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.EtiTemperatura = New System.Windows.Forms.Label()
        Me.TxtPressione = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel6.SuspendLayout()
        CType(Me.GrdPvsFornita, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BdvPressioneSaturazione, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BdvPressioneSaturazione.SuspendLayout()
        CType(Me.DtsMateriali, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        Me.Panel6.Size = New System.Drawing.Size(1038, 25)
        Me.Panel6.TabIndex = 76
        Me.Panel6.TabStop = True
        '
        'CmdChiudi
        '
        Me.CmdChiudi.BackColor = System.Drawing.SystemColors.Control
        Me.CmdChiudi.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.CmdChiudi.Dock = System.Windows.Forms.DockStyle.Right
        Me.CmdChiudi.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdChiudi.ForeColor = System.Drawing.Color.Black
        Me.CmdChiudi.Location = New System.Drawing.Point(929, 0)
        Me.CmdChiudi.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.CmdChiudi.Name = "CmdChiudi"
        Me.CmdChiudi.Size = New System.Drawing.Size(107, 23)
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
        Me.CmdStampa.Size = New System.Drawing.Size(107, 23)
        Me.CmdStampa.TabIndex = 0
        Me.CmdStampa.TabStop = False
        Me.CmdStampa.Text = "Stampa"
        Me.CmdStampa.UseVisualStyleBackColor = False
        '
        'GrdPvsFornita
        '
        Me.GrdPvsFornita.AllowUserToAddRows = False
        Me.GrdPvsFornita.AllowUserToDeleteRows = False
        DataGridViewCellStyle221.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GrdPvsFornita.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle221
        DataGridViewCellStyle224.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle224.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle224.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle224.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle224.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle224.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle224.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GrdPvsFornita.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle224
        Me.GrdPvsFornita.ColumnHeadersHeight = 35
        Me.GrdPvsFornita.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Temperatura, Me.T0_0, Me.T_0_1, Me.T0_2, Me.T0_3, Me.T0_4, Me.T0_5, Me.T0_6, Me.T0_7, Me.T0_8, Me.T0_9, Me.T0_10})
        DataGridViewCellStyle222.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle222.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle222.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle222.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle222.Format = "N2"
        DataGridViewCellStyle222.NullValue = Nothing
        DataGridViewCellStyle222.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle222.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle222.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GrdPvsFornita.DefaultCellStyle = DataGridViewCellStyle222
        Me.GrdPvsFornita.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GrdPvsFornita.Location = New System.Drawing.Point(0, 74)
        Me.GrdPvsFornita.Name = "GrdPvsFornita"
        Me.GrdPvsFornita.RowHeadersWidth = 25
        Me.GrdPvsFornita.Size = New System.Drawing.Size(1038, 461)
        Me.GrdPvsFornita.TabIndex = 77
        '
        'Temperatura
        '
        Me.Temperatura.DataPropertyName = "Temperatura"
        Me.Temperatura.HeaderText = "Temp.  (°C)"
        Me.Temperatura.Name = "Temperatura"
        Me.Temperatura.Width = 50
        '
        'T0_0
        '
        Me.T0_0.DataPropertyName = "PressioneT0_0"
        DataGridViewCellStyle223.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle223.Format = "N3"
        DataGridViewCellStyle223.NullValue = Nothing
        Me.T0_0.DefaultCellStyle = DataGridViewCellStyle223
        Me.T0_0.HeaderText = "0,0  (Pa)"
        Me.T0_0.Name = "T0_0"
        Me.T0_0.Width = 85
        '
        'T_0_1
        '
        Me.T_0_1.DataPropertyName = "PressioneT0_1"
        Me.T_0_1.HeaderText = "0,1  (Pa)"
        Me.T_0_1.Name = "T_0_1"
        Me.T_0_1.Width = 85
        '
        'T0_2
        '
        Me.T0_2.DataPropertyName = "PressioneT0_2"
        Me.T0_2.HeaderText = "0,2  (Pa)"
        Me.T0_2.Name = "T0_2"
        Me.T0_2.Width = 85
        '
        'T0_3
        '
        Me.T0_3.DataPropertyName = "PressioneT0_3"
        Me.T0_3.HeaderText = "0,3  (Pa)"
        Me.T0_3.Name = "T0_3"
        Me.T0_3.Width = 85
        '
        'T0_4
        '
        Me.T0_4.DataPropertyName = "PressioneT0_4"
        Me.T0_4.HeaderText = "0,4  (Pa)"
        Me.T0_4.Name = "T0_4"
        Me.T0_4.Width = 85
        '
        'T0_5
        '
        Me.T0_5.DataPropertyName = "PressioneT0_5"
        Me.T0_5.HeaderText = "0,5  (Pa)"
        Me.T0_5.Name = "T0_5"
        Me.T0_5.Width = 85
        '
        'T0_6
        '
        Me.T0_6.DataPropertyName = "PressioneT0_6"
        Me.T0_6.HeaderText = "0,6  (Pa)"
        Me.T0_6.Name = "T0_6"
        Me.T0_6.Width = 85
        '
        'T0_7
        '
        Me.T0_7.DataPropertyName = "PressioneT0_7"
        Me.T0_7.HeaderText = "0,7 (Pa)"
        Me.T0_7.Name = "T0_7"
        Me.T0_7.Width = 85
        '
        'T0_8
        '
        Me.T0_8.DataPropertyName = "PressioneT0_8"
        Me.T0_8.HeaderText = "0,8  (Pa)"
        Me.T0_8.Name = "T0_8"
        Me.T0_8.Width = 85
        '
        'T0_9
        '
        Me.T0_9.DataPropertyName = "PressioneT0_9"
        Me.T0_9.HeaderText = "0,9  (Pa)"
        Me.T0_9.Name = "T0_9"
        Me.T0_9.Width = 85
        '
        'T0_10
        '
        Me.T0_10.DataPropertyName = "PressioneT0_10"
        Me.T0_10.HeaderText = "1  (Pa)"
        Me.T0_10.Name = "T0_10"
        Me.T0_10.Width = 85
        '
        'BdvPressioneSaturazione
        '
        Me.BdvPressioneSaturazione.AddNewItem = Me.BindingNavigatorAddNewItem
        Me.BdvPressioneSaturazione.CountItem = Me.BindingNavigatorCountItem
        Me.BdvPressioneSaturazione.DeleteItem = Me.BindingNavigatorDeleteItem
        Me.BdvPressioneSaturazione.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BdvPressioneSaturazione.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorSeparator2, Me.BindingNavigatorAddNewItem, Me.BindingNavigatorDeleteItem, Me.TxtFiltroTemperatura})
        Me.BdvPressioneSaturazione.Location = New System.Drawing.Point(0, 535)
        Me.BdvPressioneSaturazione.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.BdvPressioneSaturazione.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.BdvPressioneSaturazione.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.BdvPressioneSaturazione.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.BdvPressioneSaturazione.Name = "BdvPressioneSaturazione"
        Me.BdvPressioneSaturazione.PositionItem = Me.BindingNavigatorPositionItem
        Me.BdvPressioneSaturazione.Size = New System.Drawing.Size(1038, 25)
        Me.BdvPressioneSaturazione.TabIndex = 78
        Me.BdvPressioneSaturazione.Text = "BindingNavigator1"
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
        'DtsMateriali
        '
        Me.DtsMateriali.DataSetName = "DtsMateriali"
        Me.DtsMateriali.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TxtTemperatura
        '
        Me.TxtTemperatura.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTemperatura.Location = New System.Drawing.Point(112, 38)
        Me.TxtTemperatura.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtTemperatura.MaxLength = 7
        Me.TxtTemperatura.Name = "TxtTemperatura"
        Me.TxtTemperatura.Size = New System.Drawing.Size(62, 22)
        Me.TxtTemperatura.TabIndex = 79
        Me.TxtTemperatura.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(30, 42)
        Me.Label23.Margin = New System.Windows.Forms.Padding(0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(78, 15)
        Me.Label23.TabIndex = 80
        Me.Label23.Text = "Temperatura"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'EtiPressione
        '
        Me.EtiPressione.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiPressione.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiPressione.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiPressione.Location = New System.Drawing.Point(256, 38)
        Me.EtiPressione.Margin = New System.Windows.Forms.Padding(0)
        Me.EtiPressione.Name = "EtiPressione"
        Me.EtiPressione.Size = New System.Drawing.Size(112, 22)
        Me.EtiPressione.TabIndex = 81
        Me.EtiPressione.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(375, 42)
        Me.Label1.Margin = New System.Windows.Forms.Padding(0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(22, 15)
        Me.Label1.TabIndex = 82
        Me.Label1.Text = "Pa"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(187, 42)
        Me.Label2.Margin = New System.Windows.Forms.Padding(0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(62, 15)
        Me.Label2.TabIndex = 83
        Me.Label2.Text = "Pressione"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(524, 42)
        Me.Label3.Margin = New System.Windows.Forms.Padding(0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(62, 15)
        Me.Label3.TabIndex = 88
        Me.Label3.Text = "Pressione"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(688, 42)
        Me.Label4.Margin = New System.Windows.Forms.Padding(0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(22, 15)
        Me.Label4.TabIndex = 87
        Me.Label4.Text = "Pa"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'EtiTemperatura
        '
        Me.EtiTemperatura.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiTemperatura.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiTemperatura.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiTemperatura.Location = New System.Drawing.Point(813, 38)
        Me.EtiTemperatura.Margin = New System.Windows.Forms.Padding(0)
        Me.EtiTemperatura.Name = "EtiTemperatura"
        Me.EtiTemperatura.Size = New System.Drawing.Size(65, 22)
        Me.EtiTemperatura.TabIndex = 86
        Me.EtiTemperatura.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtPressione
        '
        Me.TxtPressione.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPressione.Location = New System.Drawing.Point(590, 38)
        Me.TxtPressione.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtPressione.MaxLength = 7
        Me.TxtPressione.Name = "TxtPressione"
        Me.TxtPressione.Size = New System.Drawing.Size(94, 22)
        Me.TxtPressione.TabIndex = 84
        Me.TxtPressione.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(729, 42)
        Me.Label6.Margin = New System.Windows.Forms.Padding(0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(78, 15)
        Me.Label6.TabIndex = 85
        Me.Label6.Text = "Temperatura"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FrmTabellaPresSat
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1038, 560)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.EtiTemperatura)
        Me.Controls.Add(Me.TxtPressione)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.EtiPressione)
        Me.Controls.Add(Me.TxtTemperatura)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.GrdPvsFornita)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.BdvPressioneSaturazione)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "FrmTabellaPresSat"
        Me.Text = "FrmTabellaPresSat"
        Me.Panel6.ResumeLayout(False)
        CType(Me.GrdPvsFornita, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BdvPressioneSaturazione, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BdvPressioneSaturazione.ResumeLayout(False)
        Me.BdvPressioneSaturazione.PerformLayout()
        CType(Me.DtsMateriali, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents Panel6 As System.Windows.Forms.Panel
    Private WithEvents CmdChiudi As System.Windows.Forms.Button
    Private WithEvents CmdStampa As System.Windows.Forms.Button
    Friend WithEvents GrdPvsFornita As System.Windows.Forms.DataGridView
    Friend WithEvents BdvPressioneSaturazione As System.Windows.Forms.BindingNavigator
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
    Friend WithEvents DtsMateriali As Global.DiagrammaPsicrometrico.DtsMateriali
    Friend WithEvents Temperatura As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents T0_0 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents T_0_1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents T0_2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents T0_3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents T0_4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents T0_5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents T0_6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents T0_7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents T0_8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents T0_9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents T0_10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TxtTemperatura As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents EtiPressione As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents EtiTemperatura As System.Windows.Forms.Label
    Friend WithEvents TxtPressione As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
End Class
