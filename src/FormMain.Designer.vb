<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormMain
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
        Dim ComponentResourceManager As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormMain))
        Me.cmdEntra = New System.Windows.Forms.Button()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblRiferimento = New System.Windows.Forms.Label()
        Me.lblCliente = New System.Windows.Forms.Label()
        Me.txtRef = New System.Windows.Forms.TextBox()
        Me.txtCust = New System.Windows.Forms.TextBox()
        Me.LblRevision = New System.Windows.Forms.Label()
        Me.LblCopyRight = New System.Windows.Forms.Label()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmdFrancia = New System.Windows.Forms.Button()
        Me.cmdGermania = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.cmdSpagna = New System.Windows.Forms.Button()
        Me.CmdGranBretagna = New System.Windows.Forms.Button()
        Me.cmdItalia = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdEntra
        '
        Me.cmdEntra.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdEntra.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEntra.Location = New System.Drawing.Point(91, 175)
        Me.cmdEntra.Name = "cmdEntra"
        Me.cmdEntra.Size = New System.Drawing.Size(133, 27)
        Me.cmdEntra.TabIndex = 2
        Me.cmdEntra.Text = "Entra"
        Me.cmdEntra.UseVisualStyleBackColor = True
        '
        'cmdExit
        '
        Me.cmdExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdExit.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(91, 208)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(133, 27)
        Me.cmdExit.TabIndex = 4
        Me.cmdExit.Text = "Esci"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.lblRiferimento)
        Me.Panel1.Controls.Add(Me.lblCliente)
        Me.Panel1.Controls.Add(Me.txtRef)
        Me.Panel1.Controls.Add(Me.txtCust)
        Me.Panel1.Location = New System.Drawing.Point(36, 78)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(449, 78)
        Me.Panel1.TabIndex = 8
        '
        'lblRiferimento
        '
        Me.lblRiferimento.AutoSize = True
        Me.lblRiferimento.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRiferimento.Location = New System.Drawing.Point(10, 46)
        Me.lblRiferimento.Name = "lblRiferimento"
        Me.lblRiferimento.Size = New System.Drawing.Size(80, 16)
        Me.lblRiferimento.TabIndex = 11
        Me.lblRiferimento.Text = "Riferimento"
        '
        'lblCliente
        '
        Me.lblCliente.AutoSize = True
        Me.lblCliente.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCliente.Location = New System.Drawing.Point(13, 16)
        Me.lblCliente.Name = "lblCliente"
        Me.lblCliente.Size = New System.Drawing.Size(52, 16)
        Me.lblCliente.TabIndex = 12
        Me.lblCliente.Text = "Cliente"
        '
        'txtRef
        '
        Me.txtRef.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRef.Location = New System.Drawing.Point(130, 44)
        Me.txtRef.Name = "txtRef"
        Me.txtRef.Size = New System.Drawing.Size(292, 21)
        Me.txtRef.TabIndex = 10
        '
        'txtCust
        '
        Me.txtCust.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCust.Location = New System.Drawing.Point(130, 14)
        Me.txtCust.Name = "txtCust"
        Me.txtCust.Size = New System.Drawing.Size(292, 21)
        Me.txtCust.TabIndex = 9
        '
        'LblRevision
        '
        Me.LblRevision.AutoSize = True
        Me.LblRevision.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRevision.Location = New System.Drawing.Point(12, 270)
        Me.LblRevision.Name = "LblRevision"
        Me.LblRevision.Size = New System.Drawing.Size(57, 14)
        Me.LblRevision.TabIndex = 9
        Me.LblRevision.Text = "Revisione:"
        '
        'LblCopyRight
        '
        Me.LblCopyRight.AutoSize = True
        Me.LblCopyRight.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCopyRight.Location = New System.Drawing.Point(135, 270)
        Me.LblCopyRight.Name = "LblCopyRight"
        Me.LblCopyRight.Size = New System.Drawing.Size(97, 14)
        Me.LblCopyRight.TabIndex = 10
        Me.LblCopyRight.Text = "Copyright © 2015, "
        '
        'LinkLabel1
        '
        Me.LinkLabel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LinkLabel1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.LinkColor = System.Drawing.Color.Black
        Me.LinkLabel1.Location = New System.Drawing.Point(399, 264)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(152, 19)
        Me.LinkLabel1.TabIndex = 11
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "www.seldelio.com"
        Me.LinkLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(399, 244)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(152, 20)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Agreement"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdFrancia
        '
        Me.cmdFrancia.FlatAppearance.BorderSize = 0
        Me.cmdFrancia.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdFrancia.Image = Global.DryRating.My.Resources.Resources.france
        Me.cmdFrancia.Location = New System.Drawing.Point(520, 78)
        Me.cmdFrancia.Name = "cmdFrancia"
        Me.cmdFrancia.Size = New System.Drawing.Size(33, 23)
        Me.cmdFrancia.TabIndex = 7
        Me.cmdFrancia.UseVisualStyleBackColor = True
        '
        'cmdGermania
        '
        Me.cmdGermania.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdGermania.FlatAppearance.BorderSize = 0
        Me.cmdGermania.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdGermania.Image = Global.DryRating.My.Resources.Resources.GermanFlag
        Me.cmdGermania.Location = New System.Drawing.Point(520, 52)
        Me.cmdGermania.Name = "cmdGermania"
        Me.cmdGermania.Size = New System.Drawing.Size(33, 23)
        Me.cmdGermania.TabIndex = 6
        Me.cmdGermania.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = Global.DryRating.My.Resources.Resources.logo_seldelio1
        Me.PictureBox1.Location = New System.Drawing.Point(36, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(140, 50)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 5
        Me.PictureBox1.TabStop = False
        '
        'cmdSpagna
        '
        Me.cmdSpagna.FlatAppearance.BorderSize = 0
        Me.cmdSpagna.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdSpagna.Image = Global.DryRating.My.Resources.Resources.spain
        Me.cmdSpagna.Location = New System.Drawing.Point(520, 104)
        Me.cmdSpagna.Name = "cmdSpagna"
        Me.cmdSpagna.Size = New System.Drawing.Size(33, 23)
        Me.cmdSpagna.TabIndex = 3
        Me.cmdSpagna.UseVisualStyleBackColor = True
        '
        'CmdGranBretagna
        '
        Me.CmdGranBretagna.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmdGranBretagna.FlatAppearance.BorderSize = 0
        Me.CmdGranBretagna.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdGranBretagna.Image = Global.DryRating.My.Resources.Resources.flag_en
        Me.CmdGranBretagna.Location = New System.Drawing.Point(520, 28)
        Me.CmdGranBretagna.Name = "CmdGranBretagna"
        Me.CmdGranBretagna.Size = New System.Drawing.Size(33, 23)
        Me.CmdGranBretagna.TabIndex = 1
        Me.CmdGranBretagna.UseVisualStyleBackColor = True
        '
        'cmdItalia
        '
        Me.cmdItalia.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdItalia.FlatAppearance.BorderSize = 0
        Me.cmdItalia.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdItalia.Image = Global.DryRating.My.Resources.Resources.italian_italy_flag
        Me.cmdItalia.Location = New System.Drawing.Point(520, 4)
        Me.cmdItalia.Name = "cmdItalia"
        Me.cmdItalia.Size = New System.Drawing.Size(33, 23)
        Me.cmdItalia.TabIndex = 0
        Me.cmdItalia.UseVisualStyleBackColor = True
        '
        'FormMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(560, 289)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.LblCopyRight)
        Me.Controls.Add(Me.LblRevision)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.cmdFrancia)
        Me.Controls.Add(Me.cmdGermania)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdSpagna)
        Me.Controls.Add(Me.cmdEntra)
        Me.Controls.Add(Me.CmdGranBretagna)
        Me.Controls.Add(Me.cmdItalia)
        Me.Icon = CType(ComponentResourceManager.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DryRating "
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdItalia As System.Windows.Forms.Button
    Friend WithEvents CmdGranBretagna As System.Windows.Forms.Button
    Friend WithEvents cmdEntra As System.Windows.Forms.Button
    Friend WithEvents cmdSpagna As System.Windows.Forms.Button
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents cmdGermania As System.Windows.Forms.Button
    Friend WithEvents cmdFrancia As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txtRef As System.Windows.Forms.TextBox
    Friend WithEvents txtCust As System.Windows.Forms.TextBox
    Friend WithEvents LblRevision As System.Windows.Forms.Label
    Friend WithEvents LblCopyRight As System.Windows.Forms.Label
    Friend WithEvents lblRiferimento As System.Windows.Forms.Label
    Friend WithEvents lblCliente As System.Windows.Forms.Label
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
