<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EnergySaving_2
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
Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EnergySaving_2))
Me.Panel1 = New System.Windows.Forms.Panel()
Me.Label1 = New System.Windows.Forms.Label()
Me.txtDeltaPiLanrotec = New System.Windows.Forms.TextBox()
Me.TextBox8 = New System.Windows.Forms.TextBox()
Me.lblPressureDrop = New System.Windows.Forms.Label()
Me.txtConsumoLanrotec = New System.Windows.Forms.TextBox()
Me.TextBox5 = New System.Windows.Forms.TextBox()
Me.txtValori6 = New System.Windows.Forms.TextBox()
Me.TextBox3 = New System.Windows.Forms.TextBox()
Me.lblBuyPrice = New System.Windows.Forms.Label()
Me.lblFullLoadPres = New System.Windows.Forms.Label()
Me.txtModelDryer = New System.Windows.Forms.TextBox()
Me.lblModelDryer = New System.Windows.Forms.Label()
Me.lblDetail_2 = New System.Windows.Forms.Label()
Me.Panel2 = New System.Windows.Forms.Panel()
Me.Label10 = New System.Windows.Forms.Label()
Me.Label9 = New System.Windows.Forms.Label()
Me.optNo = New System.Windows.Forms.RadioButton()
Me.optYes = New System.Windows.Forms.RadioButton()
Me.Label5 = New System.Windows.Forms.Label()
Me.txtValori4 = New System.Windows.Forms.TextBox()
Me.txtPressureDropMaxAirFlow = New System.Windows.Forms.TextBox()
Me.Label2 = New System.Windows.Forms.Label()
Me.txtValori3 = New System.Windows.Forms.TextBox()
Me.TextBox9 = New System.Windows.Forms.TextBox()
Me.txtValori2 = New System.Windows.Forms.TextBox()
Me.TextBox12 = New System.Windows.Forms.TextBox()
Me.Label3 = New System.Windows.Forms.Label()
Me.Label4 = New System.Windows.Forms.Label()
Me.Panel3 = New System.Windows.Forms.Panel()
Me.txtPayBack = New System.Windows.Forms.TextBox()
Me.txtSavingTotale = New System.Windows.Forms.TextBox()
Me.Label6 = New System.Windows.Forms.Label()
Me.Label7 = New System.Windows.Forms.Label()
Me.txtDifferenza_Prezzo = New System.Windows.Forms.TextBox()
Me.lblPriceDifference = New System.Windows.Forms.Label()
Me.lblConcorrenza = New System.Windows.Forms.Label()
Me.btnBack = New System.Windows.Forms.Button()
Me.btnStampa = New System.Windows.Forms.Button()
Me.btnCalculate = New System.Windows.Forms.Button()
Me.lblConfrontoRisparmi = New System.Windows.Forms.Label()
Me.PrintDoc = New System.Drawing.Printing.PrintDocument()
Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
Me.Label8 = New System.Windows.Forms.Label()
Me.Panel1.SuspendLayout()
Me.Panel2.SuspendLayout()
Me.Panel3.SuspendLayout()
Me.SuspendLayout()
'
'Panel1
'
Me.Panel1.BackgroundImage = My.Resources.Resources.sfondoHigh
Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
Me.Panel1.Controls.Add(Me.Label1)
Me.Panel1.Controls.Add(Me.txtDeltaPiLanrotec)
Me.Panel1.Controls.Add(Me.TextBox8)
Me.Panel1.Controls.Add(Me.lblPressureDrop)
Me.Panel1.Controls.Add(Me.txtConsumoLanrotec)
Me.Panel1.Controls.Add(Me.TextBox5)
Me.Panel1.Controls.Add(Me.txtValori6)
Me.Panel1.Controls.Add(Me.TextBox3)
Me.Panel1.Controls.Add(Me.lblBuyPrice)
Me.Panel1.Controls.Add(Me.lblFullLoadPres)
Me.Panel1.Controls.Add(Me.txtModelDryer)
Me.Panel1.Controls.Add(Me.lblModelDryer)
Me.Panel1.Location = New System.Drawing.Point(12, 34)
Me.Panel1.Name = "Panel1"
Me.Panel1.Size = New System.Drawing.Size(463, 162)
Me.Panel1.TabIndex = 1
'
'Label1
'
Me.Label1.AutoSize = True
Me.Label1.BackColor = System.Drawing.Color.Transparent
Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Label1.ForeColor = System.Drawing.Color.DarkRed
Me.Label1.Location = New System.Drawing.Point(441, 52)
Me.Label1.Name = "Label1"
Me.Label1.Size = New System.Drawing.Size(13, 16)
Me.Label1.TabIndex = 45
Me.Label1.Text = "*"
Me.Label1.Visible = False
'
'txtDeltaPiLanrotec
'
Me.txtDeltaPiLanrotec.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.txtDeltaPiLanrotec.Location = New System.Drawing.Point(346, 123)
Me.txtDeltaPiLanrotec.Name = "txtDeltaPiLanrotec"
Me.txtDeltaPiLanrotec.Size = New System.Drawing.Size(95, 21)
Me.txtDeltaPiLanrotec.TabIndex = 12
Me.txtDeltaPiLanrotec.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
'
'TextBox8
'
Me.TextBox8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.TextBox8.Location = New System.Drawing.Point(218, 123)
Me.TextBox8.Name = "TextBox8"
Me.TextBox8.ReadOnly = True
Me.TextBox8.Size = New System.Drawing.Size(95, 21)
Me.TextBox8.TabIndex = 11
Me.TextBox8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
'
'lblPressureDrop
'
Me.lblPressureDrop.AutoSize = True
Me.lblPressureDrop.BackColor = System.Drawing.Color.Transparent
Me.lblPressureDrop.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.lblPressureDrop.Location = New System.Drawing.Point(14, 125)
Me.lblPressureDrop.Name = "lblPressureDrop"
Me.lblPressureDrop.Size = New System.Drawing.Size(177, 16)
Me.lblPressureDrop.TabIndex = 10
Me.lblPressureDrop.Text = "Pressure drop at max air flow"
'
'txtConsumoLanrotec
'
Me.txtConsumoLanrotec.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.txtConsumoLanrotec.Location = New System.Drawing.Point(346, 88)
Me.txtConsumoLanrotec.Name = "txtConsumoLanrotec"
Me.txtConsumoLanrotec.Size = New System.Drawing.Size(95, 21)
Me.txtConsumoLanrotec.TabIndex = 9
Me.txtConsumoLanrotec.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
'
'TextBox5
'
Me.TextBox5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.TextBox5.Location = New System.Drawing.Point(218, 88)
Me.TextBox5.Name = "TextBox5"
Me.TextBox5.ReadOnly = True
Me.TextBox5.Size = New System.Drawing.Size(95, 21)
Me.TextBox5.TabIndex = 8
Me.TextBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
'
'txtValori6
'
Me.txtValori6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.txtValori6.Location = New System.Drawing.Point(346, 50)
Me.txtValori6.Name = "txtValori6"
Me.txtValori6.Size = New System.Drawing.Size(95, 21)
Me.txtValori6.TabIndex = 7
Me.txtValori6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
'
'TextBox3
'
Me.TextBox3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.TextBox3.Location = New System.Drawing.Point(218, 50)
Me.TextBox3.Name = "TextBox3"
Me.TextBox3.ReadOnly = True
Me.TextBox3.Size = New System.Drawing.Size(95, 21)
Me.TextBox3.TabIndex = 6
Me.TextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
'
'lblBuyPrice
'
Me.lblBuyPrice.AutoSize = True
Me.lblBuyPrice.BackColor = System.Drawing.Color.Transparent
Me.lblBuyPrice.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.lblBuyPrice.Location = New System.Drawing.Point(14, 52)
Me.lblBuyPrice.Name = "lblBuyPrice"
Me.lblBuyPrice.Size = New System.Drawing.Size(65, 16)
Me.lblBuyPrice.TabIndex = 5
Me.lblBuyPrice.Text = "Buy Price"
'
'lblFullLoadPres
'
Me.lblFullLoadPres.AutoSize = True
Me.lblFullLoadPres.BackColor = System.Drawing.Color.Transparent
Me.lblFullLoadPres.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.lblFullLoadPres.Location = New System.Drawing.Point(14, 90)
Me.lblFullLoadPres.Name = "lblFullLoadPres"
Me.lblFullLoadPres.Size = New System.Drawing.Size(173, 16)
Me.lblFullLoadPres.TabIndex = 4
Me.lblFullLoadPres.Text = "Full load power consumption"
'
'txtModelDryer
'
Me.txtModelDryer.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.txtModelDryer.Location = New System.Drawing.Point(218, 14)
Me.txtModelDryer.Name = "txtModelDryer"
Me.txtModelDryer.ReadOnly = True
Me.txtModelDryer.Size = New System.Drawing.Size(223, 21)
Me.txtModelDryer.TabIndex = 3
Me.txtModelDryer.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
'
'lblModelDryer
'
Me.lblModelDryer.AutoSize = True
Me.lblModelDryer.BackColor = System.Drawing.Color.Transparent
Me.lblModelDryer.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.lblModelDryer.Location = New System.Drawing.Point(14, 16)
Me.lblModelDryer.Name = "lblModelDryer"
Me.lblModelDryer.Size = New System.Drawing.Size(124, 16)
Me.lblModelDryer.TabIndex = 2
Me.lblModelDryer.Text = "Modello essiccatore"
'
'lblDetail_2
'
Me.lblDetail_2.AutoSize = True
Me.lblDetail_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.lblDetail_2.Location = New System.Drawing.Point(12, 15)
Me.lblDetail_2.Name = "lblDetail_2"
Me.lblDetail_2.Size = New System.Drawing.Size(85, 16)
Me.lblDetail_2.TabIndex = 16
Me.lblDetail_2.Text = "Nostro dryer"
'
'Panel2
'
Me.Panel2.BackgroundImage = My.Resources.Resources.sfondoHigh
Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
Me.Panel2.Controls.Add(Me.Label10)
Me.Panel2.Controls.Add(Me.Label9)
Me.Panel2.Controls.Add(Me.optNo)
Me.Panel2.Controls.Add(Me.optYes)
Me.Panel2.Controls.Add(Me.Label5)
Me.Panel2.Controls.Add(Me.txtValori4)
Me.Panel2.Controls.Add(Me.txtPressureDropMaxAirFlow)
Me.Panel2.Controls.Add(Me.Label2)
Me.Panel2.Controls.Add(Me.txtValori3)
Me.Panel2.Controls.Add(Me.TextBox9)
Me.Panel2.Controls.Add(Me.txtValori2)
Me.Panel2.Controls.Add(Me.TextBox12)
Me.Panel2.Controls.Add(Me.Label3)
Me.Panel2.Controls.Add(Me.Label4)
Me.Panel2.Location = New System.Drawing.Point(12, 224)
Me.Panel2.Name = "Panel2"
Me.Panel2.Size = New System.Drawing.Size(463, 150)
Me.Panel2.TabIndex = 16
'
'Label10
'
Me.Label10.AutoSize = True
Me.Label10.BackColor = System.Drawing.Color.Transparent
Me.Label10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Label10.ForeColor = System.Drawing.Color.DarkRed
Me.Label10.Location = New System.Drawing.Point(441, 52)
Me.Label10.Name = "Label10"
Me.Label10.Size = New System.Drawing.Size(13, 16)
Me.Label10.TabIndex = 47
Me.Label10.Text = "*"
Me.Label10.Visible = False
'
'Label9
'
Me.Label9.AutoSize = True
Me.Label9.BackColor = System.Drawing.Color.Transparent
Me.Label9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Label9.ForeColor = System.Drawing.Color.DarkRed
Me.Label9.Location = New System.Drawing.Point(441, 17)
Me.Label9.Name = "Label9"
Me.Label9.Size = New System.Drawing.Size(13, 16)
Me.Label9.TabIndex = 46
Me.Label9.Text = "*"
Me.Label9.Visible = False
'
'optNo
'
Me.optNo.AutoSize = True
Me.optNo.BackColor = System.Drawing.Color.Transparent
Me.optNo.Checked = True
Me.optNo.Location = New System.Drawing.Point(324, 124)
Me.optNo.Name = "optNo"
Me.optNo.Size = New System.Drawing.Size(39, 17)
Me.optNo.TabIndex = 15
Me.optNo.TabStop = True
Me.optNo.Text = "No"
Me.optNo.UseVisualStyleBackColor = False
'
'optYes
'
Me.optYes.AutoSize = True
Me.optYes.BackColor = System.Drawing.Color.Transparent
Me.optYes.Location = New System.Drawing.Point(238, 124)
Me.optYes.Name = "optYes"
Me.optYes.Size = New System.Drawing.Size(43, 17)
Me.optYes.TabIndex = 14
Me.optYes.Text = "Yes"
Me.optYes.UseVisualStyleBackColor = False
'
'Label5
'
Me.Label5.AutoSize = True
Me.Label5.BackColor = System.Drawing.Color.Transparent
Me.Label5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Label5.Location = New System.Drawing.Point(14, 124)
Me.Label5.Name = "Label5"
Me.Label5.Size = New System.Drawing.Size(180, 16)
Me.Label5.TabIndex = 13
Me.Label5.Text = "Funziona con Energy Saving?"
'
'txtValori4
'
Me.txtValori4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.txtValori4.Location = New System.Drawing.Point(346, 87)
Me.txtValori4.Name = "txtValori4"
Me.txtValori4.Size = New System.Drawing.Size(95, 21)
Me.txtValori4.TabIndex = 12
Me.txtValori4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
'
'txtPressureDropMaxAirFlow
'
Me.txtPressureDropMaxAirFlow.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.txtPressureDropMaxAirFlow.Location = New System.Drawing.Point(228, 87)
Me.txtPressureDropMaxAirFlow.Name = "txtPressureDropMaxAirFlow"
Me.txtPressureDropMaxAirFlow.ReadOnly = True
Me.txtPressureDropMaxAirFlow.Size = New System.Drawing.Size(95, 21)
Me.txtPressureDropMaxAirFlow.TabIndex = 11
Me.txtPressureDropMaxAirFlow.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
'
'Label2
'
Me.Label2.AutoSize = True
Me.Label2.BackColor = System.Drawing.Color.Transparent
Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Label2.Location = New System.Drawing.Point(14, 88)
Me.Label2.Name = "Label2"
Me.Label2.Size = New System.Drawing.Size(199, 16)
Me.Label2.TabIndex = 10
Me.Label2.Text = "Perdite di carico alla portata max"
'
'txtValori3
'
Me.txtValori3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.txtValori3.Location = New System.Drawing.Point(346, 50)
Me.txtValori3.Name = "txtValori3"
Me.txtValori3.Size = New System.Drawing.Size(95, 21)
Me.txtValori3.TabIndex = 9
Me.txtValori3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
'
'TextBox9
'
Me.TextBox9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.TextBox9.Location = New System.Drawing.Point(228, 50)
Me.TextBox9.Name = "TextBox9"
Me.TextBox9.ReadOnly = True
Me.TextBox9.Size = New System.Drawing.Size(95, 21)
Me.TextBox9.TabIndex = 8
Me.TextBox9.Text = "kW"
Me.TextBox9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
'
'txtValori2
'
Me.txtValori2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.txtValori2.Location = New System.Drawing.Point(346, 15)
Me.txtValori2.Name = "txtValori2"
Me.txtValori2.Size = New System.Drawing.Size(95, 21)
Me.txtValori2.TabIndex = 7
Me.txtValori2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
'
'TextBox12
'
Me.TextBox12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.TextBox12.Location = New System.Drawing.Point(228, 15)
Me.TextBox12.Name = "TextBox12"
Me.TextBox12.ReadOnly = True
Me.TextBox12.Size = New System.Drawing.Size(95, 21)
Me.TextBox12.TabIndex = 6
Me.TextBox12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
'
'Label3
'
Me.Label3.AutoSize = True
Me.Label3.BackColor = System.Drawing.Color.Transparent
Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Label3.Location = New System.Drawing.Point(14, 17)
Me.Label3.Name = "Label3"
Me.Label3.Size = New System.Drawing.Size(111, 16)
Me.Label3.TabIndex = 5
Me.Label3.Text = "Prezzo d'acquisto"
'
'Label4
'
Me.Label4.AutoSize = True
Me.Label4.BackColor = System.Drawing.Color.Transparent
Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Label4.Location = New System.Drawing.Point(14, 52)
Me.Label4.Name = "Label4"
Me.Label4.Size = New System.Drawing.Size(148, 16)
Me.Label4.TabIndex = 4
Me.Label4.Text = "Consumo a pieno carico"
'
'Panel3
'
Me.Panel3.BackgroundImage = My.Resources.Resources.sfondoHigh
Me.Panel3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
Me.Panel3.Controls.Add(Me.txtPayBack)
Me.Panel3.Controls.Add(Me.txtSavingTotale)
Me.Panel3.Controls.Add(Me.Label6)
Me.Panel3.Controls.Add(Me.Label7)
Me.Panel3.Controls.Add(Me.txtDifferenza_Prezzo)
Me.Panel3.Controls.Add(Me.lblPriceDifference)
Me.Panel3.Location = New System.Drawing.Point(15, 407)
Me.Panel3.Name = "Panel3"
Me.Panel3.Size = New System.Drawing.Size(460, 121)
Me.Panel3.TabIndex = 17
'
'txtPayBack
'
Me.txtPayBack.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.txtPayBack.Location = New System.Drawing.Point(321, 77)
Me.txtPayBack.Name = "txtPayBack"
Me.txtPayBack.ReadOnly = True
Me.txtPayBack.Size = New System.Drawing.Size(128, 21)
Me.txtPayBack.TabIndex = 9
Me.txtPayBack.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
'
'txtSavingTotale
'
Me.txtSavingTotale.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.txtSavingTotale.Location = New System.Drawing.Point(321, 45)
Me.txtSavingTotale.Name = "txtSavingTotale"
Me.txtSavingTotale.ReadOnly = True
Me.txtSavingTotale.Size = New System.Drawing.Size(128, 21)
Me.txtSavingTotale.TabIndex = 7
Me.txtSavingTotale.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
'
'Label6
'
Me.Label6.AutoSize = True
Me.Label6.BackColor = System.Drawing.Color.Transparent
Me.Label6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Label6.Location = New System.Drawing.Point(14, 47)
Me.Label6.Name = "Label6"
Me.Label6.Size = New System.Drawing.Size(288, 16)
Me.Label6.TabIndex = 5
Me.Label6.Text = "Diff. costo operativo in 1 anno (Concorr. - Nostro)"
'
'Label7
'
Me.Label7.AutoSize = True
Me.Label7.BackColor = System.Drawing.Color.Transparent
Me.Label7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Label7.Location = New System.Drawing.Point(14, 79)
Me.Label7.Name = "Label7"
Me.Label7.Size = New System.Drawing.Size(252, 16)
Me.Label7.TabIndex = 4
Me.Label7.Text = "Tempo di recupero differenza prezzo (anni)"
'
'txtDifferenza_Prezzo
'
Me.txtDifferenza_Prezzo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.txtDifferenza_Prezzo.Location = New System.Drawing.Point(321, 11)
Me.txtDifferenza_Prezzo.Name = "txtDifferenza_Prezzo"
Me.txtDifferenza_Prezzo.ReadOnly = True
Me.txtDifferenza_Prezzo.Size = New System.Drawing.Size(128, 21)
Me.txtDifferenza_Prezzo.TabIndex = 3
Me.txtDifferenza_Prezzo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
'
'lblPriceDifference
'
Me.lblPriceDifference.AutoSize = True
Me.lblPriceDifference.BackColor = System.Drawing.Color.Transparent
Me.lblPriceDifference.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.lblPriceDifference.Location = New System.Drawing.Point(14, 16)
Me.lblPriceDifference.Name = "lblPriceDifference"
Me.lblPriceDifference.Size = New System.Drawing.Size(257, 16)
Me.lblPriceDifference.TabIndex = 2
Me.lblPriceDifference.Text = "Differenza di prezzo (Nostro - Concorrenza)"
'
'lblConcorrenza
'
Me.lblConcorrenza.AutoSize = True
Me.lblConcorrenza.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.lblConcorrenza.Location = New System.Drawing.Point(12, 205)
Me.lblConcorrenza.Name = "lblConcorrenza"
Me.lblConcorrenza.Size = New System.Drawing.Size(122, 16)
Me.lblConcorrenza.TabIndex = 26
Me.lblConcorrenza.Text = "Dryer concorrente"
'
'btnBack
'
Me.btnBack.FlatStyle = System.Windows.Forms.FlatStyle.Flat
Me.btnBack.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.btnBack.Location = New System.Drawing.Point(172, 546)
Me.btnBack.Name = "btnBack"
Me.btnBack.Size = New System.Drawing.Size(88, 25)
Me.btnBack.TabIndex = 29
Me.btnBack.Text = "Indietro"
Me.btnBack.UseVisualStyleBackColor = True
'
'btnStampa
'
Me.btnStampa.FlatStyle = System.Windows.Forms.FlatStyle.Flat
Me.btnStampa.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.btnStampa.Location = New System.Drawing.Point(376, 546)
Me.btnStampa.Name = "btnStampa"
Me.btnStampa.Size = New System.Drawing.Size(88, 25)
Me.btnStampa.TabIndex = 28
Me.btnStampa.Text = "Stampa"
Me.btnStampa.UseVisualStyleBackColor = True
'
'btnCalculate
'
Me.btnCalculate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
Me.btnCalculate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.btnCalculate.Location = New System.Drawing.Point(275, 546)
Me.btnCalculate.Name = "btnCalculate"
Me.btnCalculate.Size = New System.Drawing.Size(88, 25)
Me.btnCalculate.TabIndex = 27
Me.btnCalculate.Text = "Calcola"
Me.btnCalculate.UseVisualStyleBackColor = True
'
'lblConfrontoRisparmi
'
Me.lblConfrontoRisparmi.AutoSize = True
Me.lblConfrontoRisparmi.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.lblConfrontoRisparmi.Location = New System.Drawing.Point(12, 388)
Me.lblConfrontoRisparmi.Name = "lblConfrontoRisparmi"
Me.lblConfrontoRisparmi.Size = New System.Drawing.Size(183, 16)
Me.lblConfrontoRisparmi.TabIndex = 30
Me.lblConfrontoRisparmi.Text = "Confronto tra i due risparmi"
'
'PrintDoc
'
'
'PrintDialog1
'
Me.PrintDialog1.UseEXDialog = True
'
'Label8
'
Me.Label8.AutoSize = True
Me.Label8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Label8.ForeColor = System.Drawing.Color.DarkRed
Me.Label8.Location = New System.Drawing.Point(12, 559)
Me.Label8.Name = "Label8"
Me.Label8.Size = New System.Drawing.Size(107, 15)
Me.Label8.TabIndex = 46
Me.Label8.Text = "*  campi non validi"
Me.Label8.Visible = False
'
'EnergySaving_2
'
Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
Me.BackColor = System.Drawing.Color.White
Me.ClientSize = New System.Drawing.Size(487, 583)
Me.Controls.Add(Me.Label8)
Me.Controls.Add(Me.lblConfrontoRisparmi)
Me.Controls.Add(Me.lblConcorrenza)
Me.Controls.Add(Me.btnBack)
Me.Controls.Add(Me.btnStampa)
Me.Controls.Add(Me.btnCalculate)
Me.Controls.Add(Me.Panel3)
Me.Controls.Add(Me.Panel2)
Me.Controls.Add(Me.lblDetail_2)
Me.Controls.Add(Me.Panel1)
Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
Me.Name = "EnergySaving_2"
Me.Text = "EnergySaving_2"
Me.Panel1.ResumeLayout(False)
Me.Panel1.PerformLayout()
Me.Panel2.ResumeLayout(False)
Me.Panel2.PerformLayout()
Me.Panel3.ResumeLayout(False)
Me.Panel3.PerformLayout()
Me.ResumeLayout(False)
Me.PerformLayout()

End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txtDeltaPiLanrotec As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents lblPressureDrop As System.Windows.Forms.Label
    Friend WithEvents txtConsumoLanrotec As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents txtValori6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents lblBuyPrice As System.Windows.Forms.Label
    Friend WithEvents lblFullLoadPres As System.Windows.Forms.Label
    Friend WithEvents txtModelDryer As System.Windows.Forms.TextBox
    Friend WithEvents lblModelDryer As System.Windows.Forms.Label
    Friend WithEvents lblDetail_2 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents txtValori4 As System.Windows.Forms.TextBox
    Friend WithEvents txtPressureDropMaxAirFlow As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtValori3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents txtValori2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents txtPayBack As System.Windows.Forms.TextBox
    Friend WithEvents txtSavingTotale As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtDifferenza_Prezzo As System.Windows.Forms.TextBox
    Friend WithEvents lblPriceDifference As System.Windows.Forms.Label
    Friend WithEvents lblConcorrenza As System.Windows.Forms.Label
    Friend WithEvents btnBack As System.Windows.Forms.Button
    Friend WithEvents btnStampa As System.Windows.Forms.Button
    Friend WithEvents btnCalculate As System.Windows.Forms.Button
    Friend WithEvents lblConfrontoRisparmi As System.Windows.Forms.Label
    Friend WithEvents optNo As System.Windows.Forms.RadioButton
    Friend WithEvents optYes As System.Windows.Forms.RadioButton
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents PrintDoc As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
End Class
