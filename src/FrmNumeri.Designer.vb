<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmNumeri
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmNumeri))
        Me.PanelButton = New System.Windows.Forms.TableLayoutPanel()
        Me.BtnVia = New System.Windows.Forms.Button()
        Me.BtnAulaPozioni = New System.Windows.Forms.Button()
        Me.LblPunti = New System.Windows.Forms.Label()
        Me.Bordo2 = New PanelNoFlick()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.AIUTOLETTURAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DISATTIVASUONIToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.INFODIDATTICHEToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TORNAINAULAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ESCIToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Contenitore = New PanelNoFlick()
        Me.PicEsito = New System.Windows.Forms.PictureBox()
        Me.AntiFlickerFlowLayoutPanel1 = New AntiFlickerFlowLayoutPanel()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.PicAmpolla7 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.LblProvaSuperata = New System.Windows.Forms.Label()
        Me.Bordo1 = New PanelNoFlick()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.BtnNumero9 = New System.Windows.Forms.Button()
        Me.BtnNumero8 = New System.Windows.Forms.Button()
        Me.BtnNumero7 = New System.Windows.Forms.Button()
        Me.BtnNumero6 = New System.Windows.Forms.Button()
        Me.BtnNumero5 = New System.Windows.Forms.Button()
        Me.BtnNumero4 = New System.Windows.Forms.Button()
        Me.BtnNumero3 = New System.Windows.Forms.Button()
        Me.BtnNumero2 = New System.Windows.Forms.Button()
        Me.BtnNumero1 = New System.Windows.Forms.Button()
        Me.BtnNumero0 = New System.Windows.Forms.Button()
        Me.LblInfo = New System.Windows.Forms.Label()
        Me.LblNumeroDato = New System.Windows.Forms.Label()
        Me.AxWindowsMediaPlayer1 = New AxWMPLib.AxWindowsMediaPlayer()
        Me.PanelButton.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.Contenitore.SuspendLayout()
        CType(Me.PicEsito, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.AntiFlickerFlowLayoutPanel1.SuspendLayout()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicAmpolla7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.AxWindowsMediaPlayer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelButton
        '
        Me.PanelButton.BackColor = System.Drawing.Color.Transparent
        Me.PanelButton.ColumnCount = 3
        Me.PanelButton.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.0!))
        Me.PanelButton.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 78.0!))
        Me.PanelButton.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.0!))
        Me.PanelButton.Controls.Add(Me.BtnVia, 2, 1)
        Me.PanelButton.Controls.Add(Me.BtnAulaPozioni, 0, 1)
        Me.PanelButton.Controls.Add(Me.LblPunti, 0, 4)
        Me.PanelButton.Controls.Add(Me.Bordo2, 2, 3)
        Me.PanelButton.Controls.Add(Me.MenuStrip1, 0, 0)
        Me.PanelButton.Controls.Add(Me.Contenitore, 1, 2)
        Me.PanelButton.Controls.Add(Me.Bordo1, 0, 3)
        Me.PanelButton.Controls.Add(Me.TableLayoutPanel2, 1, 4)
        Me.PanelButton.Controls.Add(Me.LblInfo, 1, 1)
        Me.PanelButton.Controls.Add(Me.LblNumeroDato, 2, 4)
        Me.PanelButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelButton.Location = New System.Drawing.Point(0, 0)
        Me.PanelButton.Name = "PanelButton"
        Me.PanelButton.RowCount = 6
        Me.PanelButton.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.PanelButton.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.PanelButton.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 3.2258065!))
        Me.PanelButton.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 80.64516!))
        Me.PanelButton.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.903226!))
        Me.PanelButton.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 3.2258065!))
        Me.PanelButton.Size = New System.Drawing.Size(1008, 729)
        Me.PanelButton.TabIndex = 0
        '
        'BtnVia
        '
        Me.BtnVia.BackColor = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(199, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.BtnVia.BackgroundImage = My.Resources.Resources.sfondo_puls_via
        Me.BtnVia.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BtnVia.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnVia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BtnVia.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnVia.Location = New System.Drawing.Point(899, 27)
        Me.BtnVia.Name = "BtnVia"
        Me.PanelButton.SetRowSpan(Me.BtnVia, 2)
        Me.BtnVia.Size = New System.Drawing.Size(106, 77)
        Me.BtnVia.TabIndex = 33
        Me.BtnVia.UseVisualStyleBackColor = False
        '
        'BtnAulaPozioni
        '
        Me.BtnAulaPozioni.BackColor = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(199, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.BtnAulaPozioni.BackgroundImage = My.Resources.Resources.sfondo_puls_aula
        Me.BtnAulaPozioni.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BtnAulaPozioni.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnAulaPozioni.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BtnAulaPozioni.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAulaPozioni.ForeColor = System.Drawing.Color.White
        Me.BtnAulaPozioni.Location = New System.Drawing.Point(3, 27)
        Me.BtnAulaPozioni.Name = "BtnAulaPozioni"
        Me.PanelButton.SetRowSpan(Me.BtnAulaPozioni, 2)
        Me.BtnAulaPozioni.Size = New System.Drawing.Size(104, 77)
        Me.BtnAulaPozioni.TabIndex = 32
        Me.BtnAulaPozioni.UseVisualStyleBackColor = False
        '
        'LblPunti
        '
        Me.LblPunti.BackColor = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(199, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.LblPunti.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPunti.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPunti.Location = New System.Drawing.Point(3, 624)
        Me.LblPunti.Name = "LblPunti"
        Me.LblPunti.Size = New System.Drawing.Size(104, 82)
        Me.LblPunti.TabIndex = 31
        Me.LblPunti.Text = "Punti: 0"
        Me.LblPunti.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bordo2
        '
        Me.Bordo2.BackgroundImage = My.Resources.Resources.bordo_numeri
        Me.Bordo2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Bordo2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Bordo2.Location = New System.Drawing.Point(899, 110)
        Me.Bordo2.Name = "Bordo2"
        Me.Bordo2.Size = New System.Drawing.Size(106, 511)
        Me.Bordo2.TabIndex = 4
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PanelButton.SetColumnSpan(Me.MenuStrip1, 3)
        Me.MenuStrip1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AIUTOLETTURAToolStripMenuItem, Me.DISATTIVASUONIToolStripMenuItem, Me.INFODIDATTICHEToolStripMenuItem, Me.TORNAINAULAToolStripMenuItem, Me.ESCIToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1008, 24)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'AIUTOLETTURAToolStripMenuItem
        '
        Me.AIUTOLETTURAToolStripMenuItem.ForeColor = System.Drawing.Color.White
        Me.AIUTOLETTURAToolStripMenuItem.Name = "AIUTOLETTURAToolStripMenuItem"
        Me.AIUTOLETTURAToolStripMenuItem.Size = New System.Drawing.Size(153, 20)
        Me.AIUTOLETTURAToolStripMenuItem.Text = "ATTIVA AIUTO LETTURA"
        '
        'DISATTIVASUONIToolStripMenuItem
        '
        Me.DISATTIVASUONIToolStripMenuItem.ForeColor = System.Drawing.Color.White
        Me.DISATTIVASUONIToolStripMenuItem.Name = "DISATTIVASUONIToolStripMenuItem"
        Me.DISATTIVASUONIToolStripMenuItem.Size = New System.Drawing.Size(120, 20)
        Me.DISATTIVASUONIToolStripMenuItem.Text = "DISATTIVA SUONI"
        '
        'INFODIDATTICHEToolStripMenuItem
        '
        Me.INFODIDATTICHEToolStripMenuItem.ForeColor = System.Drawing.Color.White
        Me.INFODIDATTICHEToolStripMenuItem.Name = "INFODIDATTICHEToolStripMenuItem"
        Me.INFODIDATTICHEToolStripMenuItem.Size = New System.Drawing.Size(179, 20)
        Me.INFODIDATTICHEToolStripMenuItem.Text = "INFORMAZIONI DIDATTICHE"
        '
        'TORNAINAULAToolStripMenuItem
        '
        Me.TORNAINAULAToolStripMenuItem.ForeColor = System.Drawing.Color.White
        Me.TORNAINAULAToolStripMenuItem.Name = "TORNAINAULAToolStripMenuItem"
        Me.TORNAINAULAToolStripMenuItem.Size = New System.Drawing.Size(162, 20)
        Me.TORNAINAULAToolStripMenuItem.Text = "TORNA IN AULA POZIONI"
        '
        'ESCIToolStripMenuItem
        '
        Me.ESCIToolStripMenuItem.ForeColor = System.Drawing.Color.White
        Me.ESCIToolStripMenuItem.Name = "ESCIToolStripMenuItem"
        Me.ESCIToolStripMenuItem.Size = New System.Drawing.Size(110, 20)
        Me.ESCIToolStripMenuItem.Text = "ESCI DAL GIOCO"
        '
        'Contenitore
        '
        Me.Contenitore.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Contenitore.BackgroundImage = My.Resources.Resources.sfondotavolo
        Me.Contenitore.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Contenitore.Controls.Add(Me.PicEsito)
        Me.Contenitore.Controls.Add(Me.AntiFlickerFlowLayoutPanel1)
        Me.Contenitore.Controls.Add(Me.LblProvaSuperata)
        Me.Contenitore.Location = New System.Drawing.Point(113, 92)
        Me.Contenitore.Name = "Contenitore"
        Me.PanelButton.SetRowSpan(Me.Contenitore, 2)
        Me.Contenitore.Size = New System.Drawing.Size(780, 527)
        Me.Contenitore.TabIndex = 2
        '
        'PicEsito
        '
        Me.PicEsito.BackColor = System.Drawing.Color.Transparent
        Me.PicEsito.Image = My.Resources.Resources.follettook
        Me.PicEsito.Location = New System.Drawing.Point(370, 160)
        Me.PicEsito.Name = "PicEsito"
        Me.PicEsito.Size = New System.Drawing.Size(285, 324)
        Me.PicEsito.TabIndex = 12
        Me.PicEsito.TabStop = False
        '
        'AntiFlickerFlowLayoutPanel1
        '
        Me.AntiFlickerFlowLayoutPanel1.Controls.Add(Me.PictureBox9)
        Me.AntiFlickerFlowLayoutPanel1.Controls.Add(Me.PicAmpolla7)
        Me.AntiFlickerFlowLayoutPanel1.Controls.Add(Me.PictureBox2)
        Me.AntiFlickerFlowLayoutPanel1.Controls.Add(Me.PictureBox8)
        Me.AntiFlickerFlowLayoutPanel1.Controls.Add(Me.PictureBox7)
        Me.AntiFlickerFlowLayoutPanel1.Controls.Add(Me.PictureBox6)
        Me.AntiFlickerFlowLayoutPanel1.Controls.Add(Me.PictureBox5)
        Me.AntiFlickerFlowLayoutPanel1.Controls.Add(Me.PictureBox4)
        Me.AntiFlickerFlowLayoutPanel1.Controls.Add(Me.PictureBox3)
        Me.AntiFlickerFlowLayoutPanel1.Controls.Add(Me.PictureBox1)
        Me.AntiFlickerFlowLayoutPanel1.Location = New System.Drawing.Point(81, 127)
        Me.AntiFlickerFlowLayoutPanel1.Name = "AntiFlickerFlowLayoutPanel1"
        Me.AntiFlickerFlowLayoutPanel1.Padding = New System.Windows.Forms.Padding(40, 30, 40, 30)
        Me.AntiFlickerFlowLayoutPanel1.Size = New System.Drawing.Size(579, 300)
        Me.AntiFlickerFlowLayoutPanel1.TabIndex = 14
        '
        'PictureBox9
        '
        Me.PictureBox9.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox9.Image = My.Resources.Resources.pozione4
        Me.PictureBox9.Location = New System.Drawing.Point(43, 33)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(89, 121)
        Me.PictureBox9.TabIndex = 31
        Me.PictureBox9.TabStop = False
        '
        'PicAmpolla7
        '
        Me.PicAmpolla7.BackColor = System.Drawing.Color.Transparent
        Me.PicAmpolla7.Image = My.Resources.Resources.pozione3
        Me.PicAmpolla7.Location = New System.Drawing.Point(138, 33)
        Me.PicAmpolla7.Name = "PicAmpolla7"
        Me.PicAmpolla7.Size = New System.Drawing.Size(85, 121)
        Me.PicAmpolla7.TabIndex = 22
        Me.PicAmpolla7.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Image = My.Resources.Resources.pozione7
        Me.PictureBox2.Location = New System.Drawing.Point(229, 33)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(86, 105)
        Me.PictureBox2.TabIndex = 24
        Me.PictureBox2.TabStop = False
        '
        'PictureBox8
        '
        Me.PictureBox8.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox8.Image = My.Resources.Resources.pozione2
        Me.PictureBox8.Location = New System.Drawing.Point(321, 33)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(89, 121)
        Me.PictureBox8.TabIndex = 30
        Me.PictureBox8.TabStop = False
        '
        'PictureBox7
        '
        Me.PictureBox7.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox7.Image = My.Resources.Resources.pozione4
        Me.PictureBox7.Location = New System.Drawing.Point(416, 33)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(89, 121)
        Me.PictureBox7.TabIndex = 29
        Me.PictureBox7.TabStop = False
        '
        'PictureBox6
        '
        Me.PictureBox6.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox6.Image = My.Resources.Resources.pozione6
        Me.PictureBox6.Location = New System.Drawing.Point(43, 160)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(89, 121)
        Me.PictureBox6.TabIndex = 28
        Me.PictureBox6.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox5.Image = My.Resources.Resources.pozione1
        Me.PictureBox5.Location = New System.Drawing.Point(138, 160)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(88, 121)
        Me.PictureBox5.TabIndex = 27
        Me.PictureBox5.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox4.Image = My.Resources.Resources.pozione5
        Me.PictureBox4.Location = New System.Drawing.Point(232, 160)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(86, 121)
        Me.PictureBox4.TabIndex = 26
        Me.PictureBox4.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox3.Image = My.Resources.Resources.pozione6
        Me.PictureBox3.Location = New System.Drawing.Point(324, 160)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(89, 121)
        Me.PictureBox3.TabIndex = 25
        Me.PictureBox3.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = My.Resources.Resources.pozione5
        Me.PictureBox1.Location = New System.Drawing.Point(419, 160)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(89, 121)
        Me.PictureBox1.TabIndex = 23
        Me.PictureBox1.TabStop = False
        '
        'LblProvaSuperata
        '
        Me.LblProvaSuperata.AllowDrop = True
        Me.LblProvaSuperata.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProvaSuperata.Image = My.Resources.Resources.pergamena2
        Me.LblProvaSuperata.Location = New System.Drawing.Point(0, 0)
        Me.LblProvaSuperata.Name = "LblProvaSuperata"
        Me.LblProvaSuperata.Size = New System.Drawing.Size(777, 543)
        Me.LblProvaSuperata.TabIndex = 0
        Me.LblProvaSuperata.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblProvaSuperata.Visible = False
        '
        'Bordo1
        '
        Me.Bordo1.BackgroundImage = My.Resources.Resources.bordo_numeri
        Me.Bordo1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Bordo1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Bordo1.Location = New System.Drawing.Point(3, 110)
        Me.Bordo1.Name = "Bordo1"
        Me.Bordo1.Size = New System.Drawing.Size(104, 511)
        Me.Bordo1.TabIndex = 3
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 10
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.BtnNumero9, 9, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.BtnNumero8, 8, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.BtnNumero7, 7, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.BtnNumero6, 6, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.BtnNumero5, 5, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.BtnNumero4, 4, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.BtnNumero3, 3, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.BtnNumero2, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.BtnNumero1, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.BtnNumero0, 0, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(113, 627)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(780, 76)
        Me.TableLayoutPanel2.TabIndex = 6
        '
        'BtnNumero9
        '
        Me.BtnNumero9.BackColor = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(199, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.BtnNumero9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BtnNumero9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnNumero9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BtnNumero9.Font = New System.Drawing.Font("Arial", 35.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNumero9.Location = New System.Drawing.Point(705, 3)
        Me.BtnNumero9.Name = "BtnNumero9"
        Me.BtnNumero9.Size = New System.Drawing.Size(72, 70)
        Me.BtnNumero9.TabIndex = 15
        Me.BtnNumero9.Text = "9"
        Me.BtnNumero9.UseVisualStyleBackColor = False
        '
        'BtnNumero8
        '
        Me.BtnNumero8.BackColor = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(199, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.BtnNumero8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnNumero8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BtnNumero8.Font = New System.Drawing.Font("Arial", 35.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNumero8.Location = New System.Drawing.Point(627, 3)
        Me.BtnNumero8.Name = "BtnNumero8"
        Me.BtnNumero8.Size = New System.Drawing.Size(72, 70)
        Me.BtnNumero8.TabIndex = 14
        Me.BtnNumero8.Text = "8"
        Me.BtnNumero8.UseVisualStyleBackColor = False
        '
        'BtnNumero7
        '
        Me.BtnNumero7.BackColor = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(199, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.BtnNumero7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnNumero7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BtnNumero7.Font = New System.Drawing.Font("Arial", 35.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNumero7.Location = New System.Drawing.Point(549, 3)
        Me.BtnNumero7.Name = "BtnNumero7"
        Me.BtnNumero7.Size = New System.Drawing.Size(72, 70)
        Me.BtnNumero7.TabIndex = 13
        Me.BtnNumero7.Text = "7"
        Me.BtnNumero7.UseVisualStyleBackColor = False
        '
        'BtnNumero6
        '
        Me.BtnNumero6.BackColor = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(199, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.BtnNumero6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnNumero6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BtnNumero6.Font = New System.Drawing.Font("Arial", 35.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNumero6.Location = New System.Drawing.Point(471, 3)
        Me.BtnNumero6.Name = "BtnNumero6"
        Me.BtnNumero6.Size = New System.Drawing.Size(72, 70)
        Me.BtnNumero6.TabIndex = 12
        Me.BtnNumero6.Text = "6"
        Me.BtnNumero6.UseVisualStyleBackColor = False
        '
        'BtnNumero5
        '
        Me.BtnNumero5.BackColor = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(199, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.BtnNumero5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnNumero5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BtnNumero5.Font = New System.Drawing.Font("Arial", 35.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNumero5.Location = New System.Drawing.Point(393, 3)
        Me.BtnNumero5.Name = "BtnNumero5"
        Me.BtnNumero5.Size = New System.Drawing.Size(72, 70)
        Me.BtnNumero5.TabIndex = 11
        Me.BtnNumero5.Text = "5"
        Me.BtnNumero5.UseVisualStyleBackColor = False
        '
        'BtnNumero4
        '
        Me.BtnNumero4.BackColor = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(199, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.BtnNumero4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnNumero4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BtnNumero4.Font = New System.Drawing.Font("Arial", 35.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNumero4.Location = New System.Drawing.Point(315, 3)
        Me.BtnNumero4.Name = "BtnNumero4"
        Me.BtnNumero4.Size = New System.Drawing.Size(72, 70)
        Me.BtnNumero4.TabIndex = 10
        Me.BtnNumero4.Text = "4"
        Me.BtnNumero4.UseVisualStyleBackColor = False
        '
        'BtnNumero3
        '
        Me.BtnNumero3.BackColor = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(199, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.BtnNumero3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnNumero3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BtnNumero3.Font = New System.Drawing.Font("Arial", 35.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNumero3.Location = New System.Drawing.Point(237, 3)
        Me.BtnNumero3.Name = "BtnNumero3"
        Me.BtnNumero3.Size = New System.Drawing.Size(72, 70)
        Me.BtnNumero3.TabIndex = 9
        Me.BtnNumero3.Text = "3"
        Me.BtnNumero3.UseVisualStyleBackColor = False
        '
        'BtnNumero2
        '
        Me.BtnNumero2.BackColor = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(199, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.BtnNumero2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnNumero2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BtnNumero2.Font = New System.Drawing.Font("Arial", 35.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNumero2.Location = New System.Drawing.Point(159, 3)
        Me.BtnNumero2.Name = "BtnNumero2"
        Me.BtnNumero2.Size = New System.Drawing.Size(72, 70)
        Me.BtnNumero2.TabIndex = 8
        Me.BtnNumero2.Text = "2"
        Me.BtnNumero2.UseVisualStyleBackColor = False
        '
        'BtnNumero1
        '
        Me.BtnNumero1.BackColor = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(199, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.BtnNumero1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnNumero1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BtnNumero1.Font = New System.Drawing.Font("Arial", 35.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNumero1.Location = New System.Drawing.Point(81, 3)
        Me.BtnNumero1.Name = "BtnNumero1"
        Me.BtnNumero1.Size = New System.Drawing.Size(72, 70)
        Me.BtnNumero1.TabIndex = 7
        Me.BtnNumero1.Text = "1"
        Me.BtnNumero1.UseVisualStyleBackColor = False
        '
        'BtnNumero0
        '
        Me.BtnNumero0.BackColor = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(199, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.BtnNumero0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnNumero0.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BtnNumero0.Font = New System.Drawing.Font("Arial", 35.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNumero0.Location = New System.Drawing.Point(3, 3)
        Me.BtnNumero0.Name = "BtnNumero0"
        Me.BtnNumero0.Size = New System.Drawing.Size(72, 70)
        Me.BtnNumero0.TabIndex = 6
        Me.BtnNumero0.Text = "0"
        Me.BtnNumero0.UseVisualStyleBackColor = False
        '
        'LblInfo
        '
        Me.LblInfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblInfo.BackColor = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(199, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.LblInfo.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblInfo.Location = New System.Drawing.Point(113, 24)
        Me.LblInfo.Name = "LblInfo"
        Me.LblInfo.Size = New System.Drawing.Size(780, 63)
        Me.LblInfo.TabIndex = 7
        Me.LblInfo.Text = "Label1"
        Me.LblInfo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblNumeroDato
        '
        Me.LblNumeroDato.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(154, Byte), Integer), CType(CType(3, Byte), Integer))
        Me.LblNumeroDato.Font = New System.Drawing.Font("Arial", 34.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNumeroDato.Location = New System.Drawing.Point(899, 624)
        Me.LblNumeroDato.Name = "LblNumeroDato"
        Me.LblNumeroDato.Size = New System.Drawing.Size(93, 51)
        Me.LblNumeroDato.TabIndex = 28
        Me.LblNumeroDato.Text = "0"
        Me.LblNumeroDato.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblNumeroDato.Visible = False
        '
        'AxWindowsMediaPlayer1
        '
        Me.AxWindowsMediaPlayer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AxWindowsMediaPlayer1.Enabled = True
        Me.AxWindowsMediaPlayer1.Location = New System.Drawing.Point(0, 0)
        Me.AxWindowsMediaPlayer1.Name = "AxWindowsMediaPlayer1"
        Me.AxWindowsMediaPlayer1.OcxState = CType(resources.GetObject("AxWindowsMediaPlayer1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxWindowsMediaPlayer1.Size = New System.Drawing.Size(1008, 729)
        Me.AxWindowsMediaPlayer1.TabIndex = 0
        '
        'FrmNumeri
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.PapayaWhip
        Me.BackgroundImage = My.Resources.Resources.sfondo_prova1
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ClientSize = New System.Drawing.Size(1008, 729)
        Me.Controls.Add(Me.PanelButton)
        Me.Controls.Add(Me.AxWindowsMediaPlayer1)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(1024, 768)
        Me.Name = "FrmNumeri"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "POZIONE INVISIBILITÀ"
        Me.PanelButton.ResumeLayout(False)
        Me.PanelButton.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Contenitore.ResumeLayout(False)
        CType(Me.PicEsito, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AntiFlickerFlowLayoutPanel1.ResumeLayout(False)
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicAmpolla7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel2.ResumeLayout(False)
        CType(Me.AxWindowsMediaPlayer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelButton As TableLayoutPanel
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents AIUTOLETTURAToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DISATTIVASUONIToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents INFODIDATTICHEToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ESCIToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Contenitore As PanelNoFlick
    Friend WithEvents Bordo1 As PanelNoFlick
    Friend WithEvents Bordo2 As PanelNoFlick
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents BtnNumero1 As Button
    Friend WithEvents BtnNumero0 As Button
    Friend WithEvents LblInfo As Label
    Friend WithEvents AxWindowsMediaPlayer1 As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents LblProvaSuperata As Label
    Friend WithEvents BtnNumero2 As Button
    Friend WithEvents BtnNumero3 As Button
    Friend WithEvents BtnNumero4 As Button
    Friend WithEvents BtnNumero6 As Button
    Friend WithEvents BtnNumero5 As Button
    Friend WithEvents BtnNumero8 As Button
    Friend WithEvents BtnNumero7 As Button
    Friend WithEvents BtnNumero9 As Button
    Friend WithEvents LblNumeroDato As Label
    Friend WithEvents PicEsito As PictureBox
    Friend WithEvents LblPunti As Label
    Friend WithEvents TORNAINAULAToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AntiFlickerFlowLayoutPanel1 As AntiFlickerFlowLayoutPanel
    Friend WithEvents PictureBox9 As PictureBox
    Friend WithEvents PicAmpolla7 As PictureBox
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents PictureBox8 As PictureBox
    Friend WithEvents PictureBox7 As PictureBox
    Friend WithEvents PictureBox6 As PictureBox
    Friend WithEvents PictureBox5 As PictureBox
    Friend WithEvents PictureBox4 As PictureBox
    Friend WithEvents PictureBox3 As PictureBox
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents BtnAulaPozioni As Button
    Friend WithEvents BtnVia As Button
End Class
