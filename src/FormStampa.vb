<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormStampa
    Inherits System.Windows.Forms.Form

    Dim msgSovr As String = ""
    Dim contPrint As String = ""

    ''' <summary>
    ''' InitializeComponent must run before any control field is used; until it does, every
    ''' WithEvents field below is Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form is disposed even if disposing the components
        ' throws.
        Try
            ' When disposing is False the call comes from finalization, so only the base class
            ' cleanup runs and the component container is left alone.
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
    'Può essere modificata con Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormStampa))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.optNO = New System.Windows.Forms.RadioButton()
        Me.optSI = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnAnnulla = New System.Windows.Forms.Button()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.optF = New System.Windows.Forms.RadioButton()
        Me.optE = New System.Windows.Forms.RadioButton()
        Me.optD = New System.Windows.Forms.RadioButton()
        Me.optITA = New System.Windows.Forms.RadioButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.optNO)
        Me.Panel1.Controls.Add(Me.optSI)
        Me.Panel1.Location = New System.Drawing.Point(12, 44)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(200, 48)
        Me.Panel1.TabIndex = 0
        '
        'optNO
        '
        Me.optNO.AutoSize = True
        Me.optNO.Location = New System.Drawing.Point(13, 27)
        Me.optNO.Name = "optNO"
        Me.optNO.Size = New System.Drawing.Size(41, 17)
        Me.optNO.TabIndex = 2
        Me.optNO.TabStop = True
        Me.optNO.Text = "NO"
        Me.optNO.UseVisualStyleBackColor = True
        '
        'optSI
        '
        Me.optSI.AutoSize = True
        Me.optSI.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSI.Location = New System.Drawing.Point(13, 3)
        Me.optSI.Name = "optSI"
        Me.optSI.Size = New System.Drawing.Size(36, 19)
        Me.optSI.TabIndex = 1
        Me.optSI.TabStop = True
        Me.optSI.Text = "SI"
        Me.optSI.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(22, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(310, 16)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Vuoi selezionare una seconda lingua per la stampa?"
        '
        'btnAnnulla
        '
        Me.btnAnnulla.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAnnulla.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAnnulla.Location = New System.Drawing.Point(285, 258)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(102, 23)
        Me.btnAnnulla.TabIndex = 31
        Me.btnAnnulla.Text = "Annulla"
        Me.btnAnnulla.UseVisualStyleBackColor = True
        '
        'btnPrint
        '
        Me.btnPrint.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPrint.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrint.Location = New System.Drawing.Point(407, 258)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(102, 23)
        Me.btnPrint.TabIndex = 30
        Me.btnPrint.Text = "Stampa"
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.optF)
        Me.Panel2.Controls.Add(Me.optE)
        Me.Panel2.Controls.Add(Me.optD)
        Me.Panel2.Controls.Add(Me.optITA)
        Me.Panel2.Location = New System.Drawing.Point(12, 127)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(200, 106)
        Me.Panel2.TabIndex = 3
        Me.Panel2.Visible = False
        '
        'optF
        '
        Me.optF.AutoSize = True
        Me.optF.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optF.Location = New System.Drawing.Point(13, 78)
        Me.optF.Name = "optF"
        Me.optF.Size = New System.Drawing.Size(77, 19)
        Me.optF.TabIndex = 5
        Me.optF.TabStop = True
        Me.optF.Text = "Francese"
        Me.optF.UseVisualStyleBackColor = True
        '
        'optE
        '
        Me.optE.AutoSize = True
        Me.optE.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optE.Location = New System.Drawing.Point(13, 53)
        Me.optE.Name = "optE"
        Me.optE.Size = New System.Drawing.Size(78, 19)
        Me.optE.TabIndex = 4
        Me.optE.TabStop = True
        Me.optE.Text = "Spagnolo"
        Me.optE.UseVisualStyleBackColor = True
        '
        'optD
        '
        Me.optD.AutoSize = True
        Me.optD.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optD.Location = New System.Drawing.Point(13, 28)
        Me.optD.Name = "optD"
        Me.optD.Size = New System.Drawing.Size(72, 19)
        Me.optD.TabIndex = 3
        Me.optD.TabStop = True
        Me.optD.Text = "Tedesco"
        Me.optD.UseVisualStyleBackColor = True
        '
        'optITA
        '
        Me.optITA.AutoSize = True
        Me.optITA.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optITA.Location = New System.Drawing.Point(13, 3)
        Me.optITA.Name = "optITA"
        Me.optITA.Size = New System.Drawing.Size(65, 19)
        Me.optITA.TabIndex = 1
        Me.optITA.TabStop = True
        Me.optITA.Text = "Italiano"
        Me.optITA.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(22, 108)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(113, 16)
        Me.Label2.TabIndex = 32
        Me.Label2.Text = "Puoi scegliere tra:"
        Me.Label2.Visible = False
        '
        'FormStampa
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(544, 293)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.btnAnnulla)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormStampa"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormStampa"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    ''' <summary>
    ''' Declaring the controls WithEvents is what lets the Handles clauses below attach the event
    ''' handlers, so renaming a field means updating its Handles clause too.
    ''' </summary>
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents optNO As System.Windows.Forms.RadioButton
    Friend WithEvents optSI As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnAnnulla As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents optE As System.Windows.Forms.RadioButton
    Friend WithEvents optD As System.Windows.Forms.RadioButton
    Friend WithEvents optITA As System.Windows.Forms.RadioButton
    Friend WithEvents optF As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label

    Private Sub FormStampa_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Translation runs first. Checking optNO then raises optNO_CheckedChanged, which hides
        ' Panel2 and Label2, so the dialog always opens with no second language offered.
        TraduciForm()
        ' optSI and optNO share Panel1, so they act as one radio group: checking optNO leaves
        ' optSI unchecked whatever its state was before.
        optSI.Checked = False
        optNO.Checked = True

    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        Try


            ' The print rows are loaded again on each click, before creaPDF runs. If either step
            ' throws, the error message is shown, and creaPDF is not reached when loading the
            ' rows fails.
            Varie.RecuperaRigheDiStampa()

            creaPDF()

        Catch ex As Exception
            ' Only the exception message is shown and the form stays open, so the user can change
            ' the options and press Stampa again.
            MessageBox.Show(ex.Message)
        End Try
       
    End Sub

    Private Sub btnAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click

        ' Closing leaves language_2_option holding whatever the last checked second-language
        ' option stored in it.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Only the checked transition does work here. When optNO takes the check, optSI raises this
    ''' event while unchecked and nothing happens, and the hiding is done by optNO_CheckedChanged.
    ''' </summary>
    Private Sub optSI_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optSI.CheckedChanged
        ' gestire qui le seconde lingue posibili
        If optSI.Checked = True Then
            ' Label2 and Panel2 start hidden in the designer and become visible only through this
            ' branch.
            Me.Label2.Visible = True
            Me.Panel2.Visible = True

            ' The option for the current interface language is disabled, so it cannot also be
            ' picked as the second language. For "UK" all four stay enabled. Any other value
            ' matches no case: the panel still shows, with the designer's Italian labels and each
            ' option's enabled state unchanged.
            Select Case language
                ' For example, with language "I" the panel shows Italiano greyed out and Tedesco,
                ' Francese and Spagnolo selectable. The codes D, F and E used in these cases are
                ' the same ones the option handlers below store in language_2_option.
                Case "I"
                    Me.optITA.Text = "Italiano"
                    Me.optD.Text = "Tedesco"
                    Me.optF.Text = "Francese"
                    Me.optE.Text = "Spagnolo"

                    ' Disabling an option does not clear it, so an option checked during an
                    ' earlier visit to the panel stays checked.
                    optITA.Enabled = False
                    Me.optITA.Visible = True

                    optD.Enabled = True
                    Me.optD.Visible = True

                    optF.Enabled = True
                    Me.optF.Visible = True

                    optE.Enabled = True
                    Me.optE.Visible = True
                Case "F"
                    Me.optITA.Text = "Italien"
                    Me.optD.Text = "Allemand"
                    Me.optF.Text = "Français"
                    Me.optE.Text = "Espagnol"

                    optITA.Enabled = True
                    Me.optITA.Visible = True

                    optD.Enabled = True
                    Me.optD.Visible = True

                    optF.Enabled = False
                    Me.optF.Visible = True

                    optE.Enabled = True
                    Me.optE.Visible = True
                Case "E"
                    Me.optITA.Text = "Italien"
                    Me.optD.Text = "Alemán"
                    Me.optF.Text = "Francés"
                    Me.optE.Text = "Español"

                    optITA.Enabled = True
                    Me.optITA.Visible = True

                    optD.Enabled = True
                    Me.optD.Visible = True

                    optF.Enabled = True
                    Me.optF.Visible = True

                    optE.Enabled = False
                    Me.optE.Visible = True
                Case "D"
                    Me.optITA.Text = "Italienisch"
                    Me.optD.Text = "Deutsch"
                    Me.optF.Text = "Französisch"
                    Me.optE.Text = "Spanisch"

                    optITA.Enabled = True
                    Me.optITA.Visible = True

                    optD.Enabled = False
                    Me.optD.Visible = True

                    optF.Enabled = True
                    Me.optF.Visible = True

                    optE.Enabled = True
                    Me.optE.Visible = True

                ' UK is the only case whose language has no option of its own, so nothing is
                ' disabled and only the labels change, to English.
                Case "UK"
                    Me.optITA.Text = "Italian"
                    Me.optF.Text = "French"
                    Me.optD.Text = "German"
                    Me.optE.Text = "Spanish"

                    optITA.Enabled = True
                    Me.optITA.Visible = True

                    optD.Enabled = True
                    Me.optD.Visible = True

                    optF.Enabled = True
                    Me.optF.Visible = True

                    optE.Enabled = True
                    Me.optE.Visible = True

            End Select

        End If
    End Sub

    ''' <summary>
    ''' Hiding the panel leaves language_2_option and the selected second-language option as they
    ''' were.
    ''' </summary>
    Private Sub optNO_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optNO.CheckedChanged
        ' Only the checked transition hides the panel. The event optNO raises when optSI takes the
        ' check needs no action.
        If optNO.Checked = True Then
            Me.Panel2.Visible = False
            Me.Label2.Visible = False
        End If
    End Sub

 
    ''' <summary>
    ''' This handler acts only when optD becomes checked; it then sets language_2_option and
    ''' reloads the print rows.
    ''' </summary>
    Private Sub optD_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optD.CheckedChanged
        If optD.Checked Then
            ' The code is stored before the call, so the shared language_2_option and the argument
            ' passed always agree.
            language_2_option = "D"
            ' The reload happens at selection time, once for each newly checked option, so moving
            ' between options reloads the rows each time.
            Varie.RecuperaRigheDiStampaLangChoice(language_2_option)
        End If
    End Sub

    Private Sub optE_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optE.CheckedChanged
        ' optE follows the same pattern as optD: E is stored and the rows for it are reloaded. The
        ' event raised when optE loses the check is ignored.
        If optE.Checked Then
            language_2_option = "E"
            Varie.RecuperaRigheDiStampaLangChoice(language_2_option)
        End If
    End Sub

    Private Sub optF_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optF.CheckedChanged
        ' F follows the same pattern. Under language "F" this option is disabled, so there it
        ' cannot be newly picked.
        If optF.Checked Then
            language_2_option = "F"
            Varie.RecuperaRigheDiStampaLangChoice(language_2_option)
        End If
    End Sub


  
End Class
