Partial Class FrmDipTabellone
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblDatiDipendente As System.Windows.Forms.Label
    Friend WithEvents editDatiDipendente As System.Windows.Forms.TextBox
    Friend WithEvents lblPeriodo As System.Windows.Forms.Label
    Friend WithEvents lvTabellone As System.Windows.Forms.ListView
    Friend WithEvents lvTabellone_Data As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvTabellone_Giorno As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvTabellone_Timbrature As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvTabellone_Assenza As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvTabellone_Permesso As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvTabellone_OreDovute As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvTabellone_OreEffettuate As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvTabellone_Note As System.Windows.Forms.ColumnHeader
    Friend WithEvents gbTotali As System.Windows.Forms.GroupBox
    Friend WithEvents lblTotOreDovute As System.Windows.Forms.Label
    Friend WithEvents editTotOreDovute As System.Windows.Forms.TextBox
    Friend WithEvents lblTotOreEffettuate As System.Windows.Forms.Label
    Friend WithEvents editTotOreEffettuate As System.Windows.Forms.TextBox
    Friend WithEvents lblTotDifferenza As System.Windows.Forms.Label
    Friend WithEvents editTotDifferenza As System.Windows.Forms.TextBox
    Friend WithEvents lblGiorniPresenza As System.Windows.Forms.Label
    Friend WithEvents editGiorniPresenza As System.Windows.Forms.TextBox
    Friend WithEvents lblGiorniAssenza As System.Windows.Forms.Label
    Friend WithEvents editGiorniAssenza As System.Windows.Forms.TextBox
    Friend WithEvents btnChiudi As System.Windows.Forms.Button
    Friend WithEvents dcDBOverTime As System.Data.OleDb.OleDbConnection
    Friend WithEvents daD_Timbratura As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents daD_Cartellino As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents dsD_Timbratura As OverTime.NET.dsD_Timbratura
    Friend WithEvents dsD_Cartellino As OverTime.NET.dsD_Cartellino

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lblDatiDipendente = New System.Windows.Forms.Label
        Me.editDatiDipendente = New System.Windows.Forms.TextBox
        Me.lblPeriodo = New System.Windows.Forms.Label
        Me.lvTabellone = New System.Windows.Forms.ListView
        Me.lvTabellone_Data = New System.Windows.Forms.ColumnHeader
        Me.lvTabellone_Giorno = New System.Windows.Forms.ColumnHeader
        Me.lvTabellone_Timbrature = New System.Windows.Forms.ColumnHeader
        Me.lvTabellone_Assenza = New System.Windows.Forms.ColumnHeader
        Me.lvTabellone_Permesso = New System.Windows.Forms.ColumnHeader
        Me.lvTabellone_OreDovute = New System.Windows.Forms.ColumnHeader
        Me.lvTabellone_OreEffettuate = New System.Windows.Forms.ColumnHeader
        Me.lvTabellone_Note = New System.Windows.Forms.ColumnHeader
        Me.gbTotali = New System.Windows.Forms.GroupBox
        Me.lblTotOreDovute = New System.Windows.Forms.Label
        Me.editTotOreDovute = New System.Windows.Forms.TextBox
        Me.lblTotOreEffettuate = New System.Windows.Forms.Label
        Me.editTotOreEffettuate = New System.Windows.Forms.TextBox
        Me.lblTotDifferenza = New System.Windows.Forms.Label
        Me.editTotDifferenza = New System.Windows.Forms.TextBox
        Me.lblGiorniPresenza = New System.Windows.Forms.Label
        Me.editGiorniPresenza = New System.Windows.Forms.TextBox
        Me.lblGiorniAssenza = New System.Windows.Forms.Label
        Me.editGiorniAssenza = New System.Windows.Forms.TextBox
        Me.btnChiudi = New System.Windows.Forms.Button
        Me.dcDBOverTime = New System.Data.OleDb.OleDbConnection
        Me.daD_Timbratura = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.daD_Cartellino = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand
        Me.dsD_Timbratura = New OverTime.NET.dsD_Timbratura
        Me.dsD_Cartellino = New OverTime.NET.dsD_Cartellino
        Me.gbTotali.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblDatiDipendente
        '
        Me.lblDatiDipendente.Location = New System.Drawing.Point(8, 11)
        Me.lblDatiDipendente.Name = "lblDatiDipendente"
        Me.lblDatiDipendente.Size = New System.Drawing.Size(72, 16)
        Me.lblDatiDipendente.Text = "Dipendente:"
        '
        'editDatiDipendente
        '
        Me.editDatiDipendente.Location = New System.Drawing.Point(80, 8)
        Me.editDatiDipendente.Name = "editDatiDipendente"
        Me.editDatiDipendente.ReadOnly = True
        Me.editDatiDipendente.Size = New System.Drawing.Size(320, 20)
        Me.editDatiDipendente.TabIndex = 0
        Me.editDatiDipendente.TabStop = False
        '
        'lblPeriodo
        '
        Me.lblPeriodo.Location = New System.Drawing.Point(416, 11)
        Me.lblPeriodo.Name = "lblPeriodo"
        Me.lblPeriodo.Size = New System.Drawing.Size(272, 16)
        '
        'lvTabellone
        '
        Me.lvTabellone.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvTabellone.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.lvTabellone_Data, Me.lvTabellone_Giorno, Me.lvTabellone_Timbrature, Me.lvTabellone_Assenza, Me.lvTabellone_Permesso, Me.lvTabellone_OreDovute, Me.lvTabellone_OreEffettuate, Me.lvTabellone_Note})
        Me.lvTabellone.FullRowSelect = True
        Me.lvTabellone.GridLines = True
        Me.lvTabellone.HideSelection = False
        Me.lvTabellone.Location = New System.Drawing.Point(8, 36)
        Me.lvTabellone.MultiSelect = False
        Me.lvTabellone.Name = "lvTabellone"
        Me.lvTabellone.Size = New System.Drawing.Size(760, 380)
        Me.lvTabellone.TabIndex = 1
        Me.lvTabellone.View = System.Windows.Forms.View.Details
        '
        'lvTabellone columns
        '
        Me.lvTabellone_Data.Text = "Data"
        Me.lvTabellone_Data.Width = 80
        Me.lvTabellone_Giorno.Text = "Giorno"
        Me.lvTabellone_Giorno.Width = 50
        Me.lvTabellone_Timbrature.Text = "Timbrature"
        Me.lvTabellone_Timbrature.Width = 250
        Me.lvTabellone_Assenza.Text = "Assenza"
        Me.lvTabellone_Assenza.Width = 60
        Me.lvTabellone_Permesso.Text = "Permesso"
        Me.lvTabellone_Permesso.Width = 65
        Me.lvTabellone_OreDovute.Text = "Ore dovute"
        Me.lvTabellone_OreDovute.Width = 70
        Me.lvTabellone_OreEffettuate.Text = "Ore effettuate"
        Me.lvTabellone_OreEffettuate.Width = 90
        Me.lvTabellone_Note.Text = "Note"
        Me.lvTabellone_Note.Width = 90
        '
        'gbTotali
        '
        Me.gbTotali.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbTotali.Controls.Add(Me.lblTotOreDovute)
        Me.gbTotali.Controls.Add(Me.editTotOreDovute)
        Me.gbTotali.Controls.Add(Me.lblTotOreEffettuate)
        Me.gbTotali.Controls.Add(Me.editTotOreEffettuate)
        Me.gbTotali.Controls.Add(Me.lblTotDifferenza)
        Me.gbTotali.Controls.Add(Me.editTotDifferenza)
        Me.gbTotali.Controls.Add(Me.lblGiorniPresenza)
        Me.gbTotali.Controls.Add(Me.editGiorniPresenza)
        Me.gbTotali.Controls.Add(Me.lblGiorniAssenza)
        Me.gbTotali.Controls.Add(Me.editGiorniAssenza)
        Me.gbTotali.Location = New System.Drawing.Point(8, 424)
        Me.gbTotali.Name = "gbTotali"
        Me.gbTotali.Size = New System.Drawing.Size(660, 48)
        Me.gbTotali.TabIndex = 2
        Me.gbTotali.TabStop = False
        Me.gbTotali.Text = "Totali del periodo"
        '
        'lblTotOreDovute
        '
        Me.lblTotOreDovute.Location = New System.Drawing.Point(8, 21)
        Me.lblTotOreDovute.Name = "lblTotOreDovute"
        Me.lblTotOreDovute.Size = New System.Drawing.Size(64, 16)
        Me.lblTotOreDovute.Text = "Ore dovute"
        '
        'editTotOreDovute
        '
        Me.editTotOreDovute.Location = New System.Drawing.Point(72, 18)
        Me.editTotOreDovute.Name = "editTotOreDovute"
        Me.editTotOreDovute.ReadOnly = True
        Me.editTotOreDovute.Size = New System.Drawing.Size(56, 20)
        Me.editTotOreDovute.TabStop = False
        '
        'lblTotOreEffettuate
        '
        Me.lblTotOreEffettuate.Location = New System.Drawing.Point(136, 21)
        Me.lblTotOreEffettuate.Name = "lblTotOreEffettuate"
        Me.lblTotOreEffettuate.Size = New System.Drawing.Size(80, 16)
        Me.lblTotOreEffettuate.Text = "Ore effettuate"
        '
        'editTotOreEffettuate
        '
        Me.editTotOreEffettuate.Location = New System.Drawing.Point(216, 18)
        Me.editTotOreEffettuate.Name = "editTotOreEffettuate"
        Me.editTotOreEffettuate.ReadOnly = True
        Me.editTotOreEffettuate.Size = New System.Drawing.Size(56, 20)
        Me.editTotOreEffettuate.TabStop = False
        '
        'lblTotDifferenza
        '
        Me.lblTotDifferenza.Location = New System.Drawing.Point(280, 21)
        Me.lblTotDifferenza.Name = "lblTotDifferenza"
        Me.lblTotDifferenza.Size = New System.Drawing.Size(64, 16)
        Me.lblTotDifferenza.Text = "Differenza"
        '
        'editTotDifferenza
        '
        Me.editTotDifferenza.Location = New System.Drawing.Point(344, 18)
        Me.editTotDifferenza.Name = "editTotDifferenza"
        Me.editTotDifferenza.ReadOnly = True
        Me.editTotDifferenza.Size = New System.Drawing.Size(56, 20)
        Me.editTotDifferenza.TabStop = False
        '
        'lblGiorniPresenza
        '
        Me.lblGiorniPresenza.Location = New System.Drawing.Point(408, 21)
        Me.lblGiorniPresenza.Name = "lblGiorniPresenza"
        Me.lblGiorniPresenza.Size = New System.Drawing.Size(72, 16)
        Me.lblGiorniPresenza.Text = "Gg. presenza"
        '
        'editGiorniPresenza
        '
        Me.editGiorniPresenza.Location = New System.Drawing.Point(480, 18)
        Me.editGiorniPresenza.Name = "editGiorniPresenza"
        Me.editGiorniPresenza.ReadOnly = True
        Me.editGiorniPresenza.Size = New System.Drawing.Size(40, 20)
        Me.editGiorniPresenza.TabStop = False
        '
        'lblGiorniAssenza
        '
        Me.lblGiorniAssenza.Location = New System.Drawing.Point(528, 21)
        Me.lblGiorniAssenza.Name = "lblGiorniAssenza"
        Me.lblGiorniAssenza.Size = New System.Drawing.Size(72, 16)
        Me.lblGiorniAssenza.Text = "Gg. assenza"
        '
        'editGiorniAssenza
        '
        Me.editGiorniAssenza.Location = New System.Drawing.Point(600, 18)
        Me.editGiorniAssenza.Name = "editGiorniAssenza"
        Me.editGiorniAssenza.ReadOnly = True
        Me.editGiorniAssenza.Size = New System.Drawing.Size(40, 20)
        Me.editGiorniAssenza.TabStop = False
        '
        'btnChiudi
        '
        Me.btnChiudi.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnChiudi.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnChiudi.Location = New System.Drawing.Point(688, 440)
        Me.btnChiudi.Name = "btnChiudi"
        Me.btnChiudi.Size = New System.Drawing.Size(80, 24)
        Me.btnChiudi.TabIndex = 3
        Me.btnChiudi.Text = "Chiudi"
        '
        'daD_Timbratura
        '
        Me.daD_Timbratura.SelectCommand = Me.OleDbSelectCommand1
        Me.daD_Timbratura.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "D_Timbratura")})
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT ID, IDDipendente, Data, Orario, Verso FROM D_Timbratura WHERE (IDDipendente = ?) AND (Data >= ?) AND (Data < ?) ORDER BY Data, Orario"
        Me.OleDbSelectCommand1.Connection = Me.dcDBOverTime
        Me.OleDbSelectCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDDipendente", System.Data.OleDb.OleDbType.Integer, 0, "IDDipendente"))
        Me.OleDbSelectCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Data", System.Data.OleDb.OleDbType.DBDate, 0, "Data"))
        Me.OleDbSelectCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Data1", System.Data.OleDb.OleDbType.DBDate, 0, "Data"))
        '
        'daD_Cartellino
        '
        Me.daD_Cartellino.SelectCommand = Me.OleDbSelectCommand2
        Me.daD_Cartellino.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "D_Cartellino")})
        '
        'OleDbSelectCommand2
        '
        Me.OleDbSelectCommand2.CommandText = "SELECT ID, IDDipendente, Data, IDAssenza1, IDPermesso, TotOreDovute, TotOreEffettuate, [Note] FROM D_Cartellino WHERE (IDDipendente = ?) AND (Data >= ?) AND (Data < ?) ORDER BY Data"
        Me.OleDbSelectCommand2.Connection = Me.dcDBOverTime
        Me.OleDbSelectCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDDipendente", System.Data.OleDb.OleDbType.Integer, 0, "IDDipendente"))
        Me.OleDbSelectCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Data", System.Data.OleDb.OleDbType.DBDate, 0, "Data"))
        Me.OleDbSelectCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Data1", System.Data.OleDb.OleDbType.DBDate, 0, "Data"))
        '
        'FrmDipTabellone
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btnChiudi
        Me.ClientSize = New System.Drawing.Size(776, 480)
        Me.Controls.Add(Me.btnChiudi)
        Me.Controls.Add(Me.gbTotali)
        Me.Controls.Add(Me.lvTabellone)
        Me.Controls.Add(Me.lblPeriodo)
        Me.Controls.Add(Me.editDatiDipendente)
        Me.Controls.Add(Me.lblDatiDipendente)
        Me.MinimizeBox = False
        Me.Name = "FrmDipTabellone"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cartellino"
        Me.gbTotali.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
