<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmRiordino
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmRiordino))
        PanelButton = New TableLayoutPanel()
        LblIndicazione = New Label()
        BtnAulaPozioni = New Button()
        Bordo2 = New PanelNoFlick()
        MenuStrip1 = New MenuStrip()
        AIUTOLETTURAToolStripMenuItem = New ToolStripMenuItem()
        DISATTIVASUONIToolStripMenuItem = New ToolStripMenuItem()
        INFODIDATTICHEToolStripMenuItem = New ToolStripMenuItem()
        TORNAINAULAToolStripMenuItem = New ToolStripMenuItem()
        ESCIToolStripMenuItem = New ToolStripMenuItem()
        Contenitore = New PanelNoFlick()
        LblProvaSuperata = New Label()
        Pic_Aiuto = New PictureBox()
        Bordo1 = New PanelNoFlick()
        LblInfo = New Label()
        BtnVia = New Button()
        AxWindowsMediaPlayer1 = New AxWMPLib.AxWindowsMediaPlayer()
        PanelButton.SuspendLayout()
        MenuStrip1.SuspendLayout()
        Contenitore.SuspendLayout()
        CType(Pic_Aiuto, ComponentModel.ISupportInitialize).BeginInit()
        CType(AxWindowsMediaPlayer1, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' PanelButton
        ' 
        PanelButton.BackColor = Color.Transparent
        PanelButton.ColumnCount = 3
        PanelButton.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 11F))
        PanelButton.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 78F))
        PanelButton.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 11F))
        PanelButton.Controls.Add(LblIndicazione, 1, 4)
        PanelButton.Controls.Add(BtnAulaPozioni, 0, 1)
        PanelButton.Controls.Add(Bordo2, 2, 3)
        PanelButton.Controls.Add(MenuStrip1, 0, 0)
        PanelButton.Controls.Add(Contenitore, 1, 2)
        PanelButton.Controls.Add(Bordo1, 0, 3)
        PanelButton.Controls.Add(LblInfo, 1, 1)
        PanelButton.Controls.Add(BtnVia, 2, 1)
        PanelButton.Dock = DockStyle.Fill
        PanelButton.Location = New Point(0, 0)
        PanelButton.Name = "PanelButton"
        PanelButton.RowCount = 5
        PanelButton.RowStyles.Add(New RowStyle())
        PanelButton.RowStyles.Add(New RowStyle(SizeType.Percent, 10F))
        PanelButton.RowStyles.Add(New RowStyle(SizeType.Percent, 3F))
        PanelButton.RowStyles.Add(New RowStyle(SizeType.Percent, 75F))
        PanelButton.RowStyles.Add(New RowStyle(SizeType.Percent, 12F))
        PanelButton.RowStyles.Add(New RowStyle(SizeType.Absolute, 20F))
        PanelButton.Size = New Size(1008, 729)
        PanelButton.TabIndex = 0
        ' 
        ' LblIndicazione
        ' 
        LblIndicazione.AutoSize = True
        LblIndicazione.BackColor = Color.FromArgb(CByte(252), CByte(161), CByte(80))
        LblIndicazione.Dock = DockStyle.Fill
        LblIndicazione.Font = New Font("Arial", 33.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        LblIndicazione.Location = New Point(113, 643)
        LblIndicazione.Name = "LblIndicazione"
        LblIndicazione.Size = New Size(780, 86)
        LblIndicazione.TabIndex = 34
        LblIndicazione.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' BtnAulaPozioni
        ' 
        BtnAulaPozioni.BackColor = Color.FromArgb(CByte(111), CByte(36), CByte(30))
        BtnAulaPozioni.BackgroundImage = My.Resources.Resources.sfondo_puls_aula
        BtnAulaPozioni.BackgroundImageLayout = ImageLayout.Stretch
        BtnAulaPozioni.Cursor = Cursors.Hand
        BtnAulaPozioni.Dock = DockStyle.Fill
        BtnAulaPozioni.Font = New Font("Arial", 18F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        BtnAulaPozioni.ForeColor = Color.White
        BtnAulaPozioni.Location = New Point(3, 27)
        BtnAulaPozioni.Name = "BtnAulaPozioni"
        PanelButton.SetRowSpan(BtnAulaPozioni, 2)
        BtnAulaPozioni.Size = New Size(104, 85)
        BtnAulaPozioni.TabIndex = 31
        BtnAulaPozioni.UseVisualStyleBackColor = False
        ' 
        ' Bordo2
        ' 
        Bordo2.BackgroundImage = My.Resources.Resources.bordo_prova4
        Bordo2.BackgroundImageLayout = ImageLayout.Zoom
        Bordo2.Dock = DockStyle.Fill
        Bordo2.Location = New Point(899, 118)
        Bordo2.Name = "Bordo2"
        Bordo2.Size = New Size(106, 522)
        Bordo2.TabIndex = 4
        ' 
        ' MenuStrip1
        ' 
        MenuStrip1.BackColor = Color.FromArgb(CByte(177), CByte(84), CByte(3))
        PanelButton.SetColumnSpan(MenuStrip1, 3)
        MenuStrip1.Font = New Font("Segoe UI", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        MenuStrip1.ImageScalingSize = New Size(20, 20)
        MenuStrip1.Items.AddRange(New ToolStripItem() {AIUTOLETTURAToolStripMenuItem, DISATTIVASUONIToolStripMenuItem, INFODIDATTICHEToolStripMenuItem, TORNAINAULAToolStripMenuItem, ESCIToolStripMenuItem})
        MenuStrip1.Location = New Point(0, 0)
        MenuStrip1.Name = "MenuStrip1"
        MenuStrip1.Size = New Size(1008, 24)
        MenuStrip1.TabIndex = 1
        MenuStrip1.Text = "MenuStrip1"
        ' 
        ' AIUTOLETTURAToolStripMenuItem
        ' 
        AIUTOLETTURAToolStripMenuItem.ForeColor = Color.White
        AIUTOLETTURAToolStripMenuItem.Name = "AIUTOLETTURAToolStripMenuItem"
        AIUTOLETTURAToolStripMenuItem.Size = New Size(153, 20)
        AIUTOLETTURAToolStripMenuItem.Text = "ATTIVA AIUTO LETTURA"
        ' 
        ' DISATTIVASUONIToolStripMenuItem
        ' 
        DISATTIVASUONIToolStripMenuItem.ForeColor = Color.White
        DISATTIVASUONIToolStripMenuItem.Name = "DISATTIVASUONIToolStripMenuItem"
        DISATTIVASUONIToolStripMenuItem.Size = New Size(120, 20)
        DISATTIVASUONIToolStripMenuItem.Text = "DISATTIVA SUONI"
        ' 
        ' INFODIDATTICHEToolStripMenuItem
        ' 
        INFODIDATTICHEToolStripMenuItem.ForeColor = Color.White
        INFODIDATTICHEToolStripMenuItem.Name = "INFODIDATTICHEToolStripMenuItem"
        INFODIDATTICHEToolStripMenuItem.Size = New Size(179, 20)
        INFODIDATTICHEToolStripMenuItem.Text = "INFORMAZIONI DIDATTICHE"
        ' 
        ' TORNAINAULAToolStripMenuItem
        ' 
        TORNAINAULAToolStripMenuItem.ForeColor = Color.White
        TORNAINAULAToolStripMenuItem.Name = "TORNAINAULAToolStripMenuItem"
        TORNAINAULAToolStripMenuItem.Size = New Size(162, 20)
        TORNAINAULAToolStripMenuItem.Text = "TORNA IN AULA POZIONI"
        ' 
        ' ESCIToolStripMenuItem
        ' 
        ESCIToolStripMenuItem.ForeColor = Color.White
        ESCIToolStripMenuItem.Name = "ESCIToolStripMenuItem"
        ESCIToolStripMenuItem.Size = New Size(110, 20)
        ESCIToolStripMenuItem.Text = "ESCI DAL GIOCO"
        ' 
        ' Contenitore
        ' 
        Contenitore.AllowDrop = True
        Contenitore.Anchor = AnchorStyles.None
        Contenitore.BackgroundImage = My.Resources.Resources.sfondo_pratoarido
        Contenitore.BackgroundImageLayout = ImageLayout.Stretch
        Contenitore.Controls.Add(LblProvaSuperata)
        Contenitore.Controls.Add(Pic_Aiuto)
        Contenitore.Location = New Point(113, 105)
        Contenitore.Name = "Contenitore"
        PanelButton.SetRowSpan(Contenitore, 2)
        Contenitore.Size = New Size(780, 527)
        Contenitore.TabIndex = 2
        Contenitore.Visible = False
        ' 
        ' LblProvaSuperata
        ' 
        LblProvaSuperata.AllowDrop = True
        LblProvaSuperata.Dock = DockStyle.Fill
        LblProvaSuperata.Font = New Font("Arial", 24F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        LblProvaSuperata.Image = My.Resources.Resources.pergamena2
        LblProvaSuperata.Location = New Point(0, 0)
        LblProvaSuperata.Name = "LblProvaSuperata"
        LblProvaSuperata.Size = New Size(780, 527)
        LblProvaSuperata.TabIndex = 1
        LblProvaSuperata.TextAlign = ContentAlignment.MiddleCenter
        LblProvaSuperata.Visible = False
        ' 
        ' Pic_Aiuto
        ' 
        Pic_Aiuto.BackgroundImage = My.Resources.Resources.aiuto_prova4
        Pic_Aiuto.BackgroundImageLayout = ImageLayout.Stretch
        Pic_Aiuto.Dock = DockStyle.Fill
        Pic_Aiuto.Location = New Point(0, 0)
        Pic_Aiuto.Name = "Pic_Aiuto"
        Pic_Aiuto.Size = New Size(780, 527)
        Pic_Aiuto.TabIndex = 6
        Pic_Aiuto.TabStop = False
        ' 
        ' Bordo1
        ' 
        Bordo1.BackgroundImage = My.Resources.Resources.bordo_prova4
        Bordo1.BackgroundImageLayout = ImageLayout.Zoom
        Bordo1.Dock = DockStyle.Fill
        Bordo1.Location = New Point(3, 118)
        Bordo1.Name = "Bordo1"
        Bordo1.Size = New Size(104, 522)
        Bordo1.TabIndex = 3
        ' 
        ' LblInfo
        ' 
        LblInfo.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        LblInfo.BackColor = Color.FromArgb(CByte(252), CByte(161), CByte(80))
        LblInfo.Font = New Font("Segoe UI", 14.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        LblInfo.Location = New Point(113, 24)
        LblInfo.Name = "LblInfo"
        LblInfo.Size = New Size(780, 55)
        LblInfo.TabIndex = 7
        LblInfo.Text = "Label1"
        LblInfo.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' BtnVia
        ' 
        BtnVia.BackColor = Color.FromArgb(CByte(241), CByte(154), CByte(3))
        BtnVia.BackgroundImage = My.Resources.Resources.sfondo_puls_via
        BtnVia.BackgroundImageLayout = ImageLayout.Stretch
        BtnVia.Cursor = Cursors.Hand
        BtnVia.Dock = DockStyle.Fill
        BtnVia.Font = New Font("Arial", 18F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        BtnVia.Location = New Point(899, 27)
        BtnVia.Name = "BtnVia"
        PanelButton.SetRowSpan(BtnVia, 2)
        BtnVia.Size = New Size(106, 85)
        BtnVia.TabIndex = 5
        BtnVia.UseVisualStyleBackColor = False
        ' 
        ' AxWindowsMediaPlayer1
        ' 
        AxWindowsMediaPlayer1.Dock = DockStyle.Fill
        AxWindowsMediaPlayer1.Enabled = True
        AxWindowsMediaPlayer1.Location = New Point(0, 0)
        AxWindowsMediaPlayer1.Name = "AxWindowsMediaPlayer1"
        AxWindowsMediaPlayer1.OcxState = CType(resources.GetObject("AxWindowsMediaPlayer1.OcxState"), AxHost.State)
        AxWindowsMediaPlayer1.Size = New Size(1008, 729)
        AxWindowsMediaPlayer1.TabIndex = 0
        ' 
        ' FrmRiordino
        ' 
        AutoScaleDimensions = New SizeF(7F, 15F)
        AutoScaleMode = AutoScaleMode.Font
        BackColor = Color.FromArgb(CByte(253), CByte(189), CByte(133))
        BackgroundImage = My.Resources.Resources.sfondo_prova4
        BackgroundImageLayout = ImageLayout.Zoom
        ClientSize = New Size(1008, 729)
        Controls.Add(PanelButton)
        Controls.Add(AxWindowsMediaPlayer1)
        DoubleBuffered = True
        Icon = CType(resources.GetObject("$this.Icon"), Icon)
        KeyPreview = True
        MinimumSize = New Size(1024, 768)
        Name = "FrmRiordino"
        SizeGripStyle = SizeGripStyle.Hide
        StartPosition = FormStartPosition.CenterScreen
        Text = "POZIONE MUTAFORMA"
        PanelButton.ResumeLayout(False)
        PanelButton.PerformLayout()
        MenuStrip1.ResumeLayout(False)
        MenuStrip1.PerformLayout()
        Contenitore.ResumeLayout(False)
        CType(Pic_Aiuto, ComponentModel.ISupportInitialize).EndInit()
        CType(AxWindowsMediaPlayer1, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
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
    Friend WithEvents BtnVia As Button
    Friend WithEvents LblInfo As Label
    Friend WithEvents AxWindowsMediaPlayer1 As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents TORNAINAULAToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents LblNum9 As Label
    Friend WithEvents LblNum8 As Label
    Friend WithEvents LblNum7 As Label
    Friend WithEvents LblNum6 As Label
    Friend WithEvents LblNum5 As Label
    Friend WithEvents LblNum4 As Label
    Friend WithEvents LblNum3 As Label
    Friend WithEvents LblNum2 As Label
    Friend WithEvents LblNum1 As Label
    Friend WithEvents LblNum0 As Label
    Friend WithEvents BtnAulaPozioni As Button
    Friend WithEvents LblProvaSuperata As Label
    Friend WithEvents LblIndicazione As Label
    Friend WithEvents Pic_Aiuto As PictureBox
End Class
