<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmIntro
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
        PanelButton = New TableLayoutPanel()
        BtnNumeri = New Button()
        BtnLineaNumeri = New Button()
        BtnConfronto = New Button()
        BtnRiordino = New Button()
        PicAttestato = New PictureBox()
        PanelButton.SuspendLayout()
        CType(PicAttestato, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' PanelButton
        ' 
        PanelButton.BackColor = Color.Transparent
        PanelButton.ColumnCount = 4
        PanelButton.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 25F))
        PanelButton.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 25F))
        PanelButton.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 25F))
        PanelButton.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 25F))
        PanelButton.Controls.Add(BtnNumeri, 0, 1)
        PanelButton.Controls.Add(BtnLineaNumeri, 1, 1)
        PanelButton.Controls.Add(BtnConfronto, 2, 1)
        PanelButton.Controls.Add(BtnRiordino, 3, 1)
        PanelButton.Dock = DockStyle.Fill
        PanelButton.Location = New Point(0, 0)
        PanelButton.Name = "PanelButton"
        PanelButton.RowCount = 2
        PanelButton.RowStyles.Add(New RowStyle(SizeType.Percent, 65F))
        PanelButton.RowStyles.Add(New RowStyle(SizeType.Percent, 35F))
        PanelButton.Size = New Size(1008, 729)
        PanelButton.TabIndex = 0
        ' 
        ' BtnNumeri
        ' 
        BtnNumeri.BackColor = Color.FromArgb(CByte(111), CByte(36), CByte(30))
        BtnNumeri.BackgroundImage = My.Resources.Resources.btn_pozione_invis
        BtnNumeri.BackgroundImageLayout = ImageLayout.Zoom
        BtnNumeri.Cursor = Cursors.Hand
        BtnNumeri.Dock = DockStyle.Fill
        BtnNumeri.Name = "BtnNumeri"
        BtnNumeri.TabIndex = 1
        BtnNumeri.UseVisualStyleBackColor = False
        ' 
        ' BtnLineaNumeri
        ' 
        BtnLineaNumeri.BackColor = Color.FromArgb(CByte(111), CByte(36), CByte(30))
        BtnLineaNumeri.BackgroundImage = My.Resources.Resources.btn_pozione_fortun
        BtnLineaNumeri.BackgroundImageLayout = ImageLayout.Zoom
        BtnLineaNumeri.Cursor = Cursors.Hand
        BtnLineaNumeri.Dock = DockStyle.Fill
        BtnLineaNumeri.Name = "BtnLineaNumeri"
        BtnLineaNumeri.TabIndex = 2
        BtnLineaNumeri.UseVisualStyleBackColor = False
        ' 
        ' BtnConfronto
        ' 
        BtnConfronto.BackColor = Color.FromArgb(CByte(111), CByte(36), CByte(30))
        BtnConfronto.BackgroundImage = My.Resources.Resources.btn_pozione_rimpicc
        BtnConfronto.BackgroundImageLayout = ImageLayout.Zoom
        BtnConfronto.Cursor = Cursors.Hand
        BtnConfronto.Dock = DockStyle.Fill
        BtnConfronto.Name = "BtnConfronto"
        BtnConfronto.TabIndex = 3
        BtnConfronto.UseVisualStyleBackColor = False
        ' 
        ' BtnRiordino
        ' 
        BtnRiordino.BackColor = Color.FromArgb(CByte(111), CByte(36), CByte(30))
        BtnRiordino.BackgroundImage = My.Resources.Resources.btn_pozione_mutaf
        BtnRiordino.BackgroundImageLayout = ImageLayout.Zoom
        BtnRiordino.Cursor = Cursors.Hand
        BtnRiordino.Dock = DockStyle.Fill
        BtnRiordino.Name = "BtnRiordino"
        BtnRiordino.TabIndex = 4
        BtnRiordino.UseVisualStyleBackColor = False
        ' 
        ' PicAttestato
        ' 
        PicAttestato.BackColor = Color.Transparent
        PicAttestato.Dock = DockStyle.Fill
        PicAttestato.Image = My.Resources.Resources.attestato2
        PicAttestato.Name = "PicAttestato"
        PicAttestato.SizeMode = PictureBoxSizeMode.Zoom
        PicAttestato.TabStop = False
        PicAttestato.Visible = False
        ' 
        ' FrmIntro
        ' 
        AutoScaleDimensions = New SizeF(7F, 15F)
        AutoScaleMode = AutoScaleMode.Font
        BackgroundImage = My.Resources.Resources.sfondo_intro
        BackgroundImageLayout = ImageLayout.Stretch
        ClientSize = New Size(1008, 729)
        Controls.Add(PicAttestato)
        Controls.Add(PanelButton)
        DoubleBuffered = True
        MinimumSize = New Size(1024, 768)
        Name = "FrmIntro"
        StartPosition = FormStartPosition.CenterScreen
        Text = "AULA POZIONI"
        PanelButton.ResumeLayout(False)
        CType(PicAttestato, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
    End Sub
    Friend WithEvents PanelButton As TableLayoutPanel
    Friend WithEvents BtnNumeri As Button
    Friend WithEvents BtnLineaNumeri As Button
    Friend WithEvents BtnConfronto As Button
    Friend WithEvents BtnRiordino As Button
    Friend WithEvents PicAttestato As PictureBox
End Class
