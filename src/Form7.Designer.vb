<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form7
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(Disposing)
    End Sub
    Public WithEvents EtichettaEsatti As System.Windows.Forms.Label
    Public WithEvents EtichettaErrati As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form7))
        Me.EtichettaEsatti = New System.Windows.Forms.Label()
        Me.EtichettaErrati = New System.Windows.Forms.Label()
        Me.mnuEsci = New System.Windows.Forms.ToolStripMenuItem()
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip()
        Me.ImpostazioniToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UtilizzaClicToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AzzeraEserciziToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ControlloOrdinaImmagini1 = New ControlliBririvex.ControlloOrdinaImmagini()
        Me.PulsanteSuona = New System.Windows.Forms.Button()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.EsattiErratiOrizzontale1 = New ControlliBririvex.EsattiErratiOrizzontale()
        Me.PulsanteAvanti = New System.Windows.Forms.Button()
        Me.WinFormResizer1 = New FengariSystem.Windows.Forms.WinFormResizer(Me.components)
        Me.MainMenu1.SuspendLayout()
        CType(Me.WinFormResizer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'EtichettaEsatti
        '
        Me.EtichettaEsatti.BackColor = System.Drawing.Color.Transparent
        Me.EtichettaEsatti.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtichettaEsatti.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtichettaEsatti.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EtichettaEsatti.Location = New System.Drawing.Point(192, 480)
        Me.EtichettaEsatti.Name = "EtichettaEsatti"
        Me.EtichettaEsatti.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtichettaEsatti.Size = New System.Drawing.Size(65, 41)
        Me.EtichettaEsatti.TabIndex = 1
        Me.EtichettaEsatti.Text = " "
        '
        'EtichettaErrati
        '
        Me.EtichettaErrati.BackColor = System.Drawing.Color.Transparent
        Me.EtichettaErrati.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtichettaErrati.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtichettaErrati.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EtichettaErrati.Location = New System.Drawing.Point(192, 512)
        Me.EtichettaErrati.Name = "EtichettaErrati"
        Me.EtichettaErrati.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtichettaErrati.Size = New System.Drawing.Size(57, 41)
        Me.EtichettaErrati.TabIndex = 0
        Me.EtichettaErrati.Text = " "
        '
        'mnuEsci
        '
        Me.mnuEsci.Name = "mnuEsci"
        Me.mnuEsci.Size = New System.Drawing.Size(39, 20)
        Me.mnuEsci.Text = "&Esci"
        '
        'MainMenu1
        '
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AzzeraEserciziToolStripMenuItem, Me.ImpostazioniToolStripMenuItem, Me.mnuEsci})
        Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu1.Name = "MainMenu1"
        Me.MainMenu1.Size = New System.Drawing.Size(800, 24)
        Me.MainMenu1.TabIndex = 16
        '
        'ImpostazioniToolStripMenuItem
        '
        Me.ImpostazioniToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UtilizzaClicToolStripMenuItem})
        Me.ImpostazioniToolStripMenuItem.Name = "ImpostazioniToolStripMenuItem"
        Me.ImpostazioniToolStripMenuItem.Size = New System.Drawing.Size(87, 20)
        Me.ImpostazioniToolStripMenuItem.Text = "Impostazioni"
        '
        'UtilizzaClicToolStripMenuItem
        '
        Me.UtilizzaClicToolStripMenuItem.Name = "UtilizzaClicToolStripMenuItem"
        Me.UtilizzaClicToolStripMenuItem.Size = New System.Drawing.Size(132, 22)
        Me.UtilizzaClicToolStripMenuItem.Text = "Utilizza clic"
        '
        'AzzeraEserciziToolStripMenuItem
        '
        Me.AzzeraEserciziToolStripMenuItem.Name = "AzzeraEserciziToolStripMenuItem"
        Me.AzzeraEserciziToolStripMenuItem.Size = New System.Drawing.Size(94, 20)
        Me.AzzeraEserciziToolStripMenuItem.Text = "Azzera esercizi"
        '
        'ControlloOrdinaImmagini1
        '
        Me.ControlloOrdinaImmagini1.BackColor = System.Drawing.Color.Transparent
        Me.ControlloOrdinaImmagini1.ColoreScansione = System.Drawing.Color.Red
        Me.ControlloOrdinaImmagini1.Location = New System.Drawing.Point(0, 27)
        Me.ControlloOrdinaImmagini1.Name = "ControlloOrdinaImmagini1"
        Me.ControlloOrdinaImmagini1.QuanteImmagini = 3
        Me.ControlloOrdinaImmagini1.Size = New System.Drawing.Size(799, 400)
        Me.ControlloOrdinaImmagini1.TabIndex = 17
        Me.ControlloOrdinaImmagini1.TempoScansione = 4
        Me.ControlloOrdinaImmagini1.TipoInput = ControlliBririvex.ControlloOrdinaImmagini.TipologiaInput.Mouse
        Me.ControlloOrdinaImmagini1.UtilizzaClic = False
        '
        'PulsanteSuona
        '
        Me.PulsanteSuona.BackColor = System.Drawing.SystemColors.Control
        Me.PulsanteSuona.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PulsanteSuona.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsanteSuona.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PulsanteSuona.ImageIndex = 0
        Me.PulsanteSuona.ImageList = Me.ImageList1
        Me.PulsanteSuona.Location = New System.Drawing.Point(505, 501)
        Me.PulsanteSuona.Name = "PulsanteSuona"
        Me.PulsanteSuona.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PulsanteSuona.Size = New System.Drawing.Size(125, 72)
        Me.PulsanteSuona.TabIndex = 128
        Me.PulsanteSuona.Text = "S"
        Me.PulsanteSuona.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.PulsanteSuona.UseVisualStyleBackColor = True
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "VMP.png")
        Me.ImageList1.Images.SetKeyName(1, "VMP2.png")
        '
        'EsattiErratiOrizzontale1
        '
        Me.EsattiErratiOrizzontale1.BackColor = System.Drawing.Color.Transparent
        Me.EsattiErratiOrizzontale1.Location = New System.Drawing.Point(44, 465)
        Me.EsattiErratiOrizzontale1.Name = "EsattiErratiOrizzontale1"
        Me.EsattiErratiOrizzontale1.Size = New System.Drawing.Size(232, 105)
        Me.EsattiErratiOrizzontale1.StringaErrati = "Errati"
        Me.EsattiErratiOrizzontale1.StringaEsatti = "Esatti"
        Me.EsattiErratiOrizzontale1.TabIndex = 127
        '
        'PulsanteAvanti
        '
        Me.PulsanteAvanti.BackColor = System.Drawing.SystemColors.Control
        Me.PulsanteAvanti.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulsanteAvanti.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PulsanteAvanti.Image = CType(resources.GetObject("PulsanteAvanti.Image"), System.Drawing.Image)
        Me.PulsanteAvanti.Location = New System.Drawing.Point(654, 501)
        Me.PulsanteAvanti.Name = "PulsanteAvanti"
        Me.PulsanteAvanti.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PulsanteAvanti.Size = New System.Drawing.Size(125, 72)
        Me.PulsanteAvanti.TabIndex = 126
        Me.PulsanteAvanti.Text = "A"
        Me.PulsanteAvanti.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.PulsanteAvanti.UseVisualStyleBackColor = True
        Me.PulsanteAvanti.Visible = False
        '
        'WinFormResizer1
        '
        Me.WinFormResizer1.Name = "WinFormResizer1"
        Me.WinFormResizer1.ReferenceDpi = 120
        Me.WinFormResizer1.ReferenceHeight = 900
        Me.WinFormResizer1.ReferenceWidth = 1440
        Me.WinFormResizer1.SaveTargetBounds = False
        Me.WinFormResizer1.Target = Me
        '
        'Form7
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Cyan
        Me.ClientSize = New System.Drawing.Size(800, 600)
        Me.ControlBox = False
        Me.Controls.Add(Me.PulsanteSuona)
        Me.Controls.Add(Me.EsattiErratiOrizzontale1)
        Me.Controls.Add(Me.PulsanteAvanti)
        Me.Controls.Add(Me.ControlloOrdinaImmagini1)
        Me.Controls.Add(Me.EtichettaEsatti)
        Me.Controls.Add(Me.EtichettaErrati)
        Me.Controls.Add(Me.MainMenu1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.ForeColor = System.Drawing.SystemColors.WindowText
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(-51, 106)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form7"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        CType(Me.WinFormResizer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents mnuEsci As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MainMenu1 As MenuStrip
    Friend WithEvents ControlloOrdinaImmagini1 As ControlliBririvex.ControlloOrdinaImmagini
    Public WithEvents PulsanteSuona As System.Windows.Forms.Button
    Friend WithEvents EsattiErratiOrizzontale1 As ControlliBririvex.EsattiErratiOrizzontale
    Public WithEvents PulsanteAvanti As System.Windows.Forms.Button
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents WinFormResizer1 As FengariSystem.Windows.Forms.WinFormResizer
    Friend WithEvents ImpostazioniToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents UtilizzaClicToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AzzeraEserciziToolStripMenuItem As ToolStripMenuItem
End Class
