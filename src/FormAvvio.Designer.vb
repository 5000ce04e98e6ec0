<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormAvvio
    Inherits System.Windows.Forms.Form
#Region "Codice generato da Progettazione Windows Form "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'Chiamata richiesta da Progettazione Windows Form.
		InitializeComponent()
	End Sub
	'La procedura ' Dispose '  esegue la pulitura finale del componente.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Richiesta da Progettazione Windows Form
	Private components As System.ComponentModel.IContainer
	Public WithEvents BottoneAvvio As System.Windows.Forms.Button
	Public WithEvents _Label1_0 As System.Windows.Forms.Label
	' NOTA: la procedura che segue è richiesta da Progettazione Windows Form
	' Può essere modificata in Progettazione Windows Form.
	' Non modificarla nell editor del codice.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormAvvio))
        Me.BottoneAvvio = New System.Windows.Forms.Button
        Me._Label1_0 = New System.Windows.Forms.Label
        Me.WinFormResizer1 = New FengariSystem.Windows.Forms.WinFormResizer(Me.components)
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        CType(Me.WinFormResizer1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BottoneAvvio
        '
        Me.BottoneAvvio.BackColor = System.Drawing.SystemColors.Control
        Me.BottoneAvvio.Font = New System.Drawing.Font("Comic Sans MS", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BottoneAvvio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BottoneAvvio.Image = CType(resources.GetObject("BottoneAvvio.Image"), System.Drawing.Image)
        Me.BottoneAvvio.Location = New System.Drawing.Point(243, 456)
        Me.BottoneAvvio.Name = "BottoneAvvio"
        Me.BottoneAvvio.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BottoneAvvio.Size = New System.Drawing.Size(274, 93)
        Me.BottoneAvvio.TabIndex = 1
        Me.BottoneAvvio.Text = "Avvio"
        Me.BottoneAvvio.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BottoneAvvio.UseVisualStyleBackColor = False
        '
        '_Label1_0
        '
        Me._Label1_0.BackColor = System.Drawing.Color.Transparent
        Me._Label1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_0.Font = New System.Drawing.Font("Comic Sans MS", 99.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._Label1_0.Location = New System.Drawing.Point(12, 69)
        Me._Label1_0.Name = "_Label1_0"
        Me._Label1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_0.Size = New System.Drawing.Size(776, 227)
        Me._Label1_0.TabIndex = 0
        Me._Label1_0.Text = "Suoni"
        Me._Label1_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'WinFormResizer1
        '
        Me.WinFormResizer1.Name = "WinFormResizer1"
        Me.WinFormResizer1.ReferenceDpi = 96
        Me.WinFormResizer1.ReferenceHeight = 1080
        Me.WinFormResizer1.ReferenceWidth = 1920
        Me.WinFormResizer1.SaveTargetBounds = False
        Me.WinFormResizer1.Target = Me
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(55, 468)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(116, 69)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 11
        Me.PictureBox1.TabStop = False
        '
        'FormAvvio
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Cyan
        Me.ClientSize = New System.Drawing.Size(800, 600)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.BottoneAvvio)
        Me.Controls.Add(Me._Label1_0)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.ForeColor = System.Drawing.SystemColors.WindowText
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(13, 73)
        Me.Name = "FormAvvio"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.WinFormResizer1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents WinFormResizer1 As FengariSystem.Windows.Forms.WinFormResizer
    Public WithEvents PictureBox1 As System.Windows.Forms.PictureBox
#End Region
End Class
