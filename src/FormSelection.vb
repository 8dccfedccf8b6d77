' Declares a Windows Forms window made of drop-down lists, option buttons, labels, a results grid
' and toolbar buttons, together with working arrays whose sizes come from one constant. The
' Imports make SQL Server client, Excel and Word interop and PdfSharp types available by short
' name in this file. The constructor builds the controls, so every control field stays Nothing
' until it has run.
#Region "Imports"
Imports System.Data.SqlClient
Imports Excel = Microsoft.Office.Interop.Excel
Imports Word = Microsoft.Office.Interop.Word
Imports PdfSharp.Pdf
Imports PdfSharp.Drawing
#End Region

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormSelection
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods of this class handle these controls' events through Handles clauses,
    ''' and reassigning a field moves those handlers to the new control.
    ''' </summary>
    Friend WithEvents cmbAirWorkPressure As System.Windows.Forms.ComboBox
    Friend WithEvents cmbTempAirIngEssic As System.Windows.Forms.ComboBox
    Friend WithEvents cmbDewPoint As System.Windows.Forms.ComboBox
    Friend WithEvents cmbPressAsp As System.Windows.Forms.ComboBox
    Friend WithEvents cmbCoeffSporCond As System.Windows.Forms.ComboBox
    Friend WithEvents cmbTempCond As System.Windows.Forms.ComboBox
    Friend WithEvents cmbCondtions As System.Windows.Forms.ComboBox
    Friend WithEvents cmbTempAirAcqRaffCond As System.Windows.Forms.ComboBox
    Friend WithEvents cmbTempAsp As System.Windows.Forms.ComboBox
    Friend WithEvents lblPerc As System.Windows.Forms.Label
    Friend WithEvents dataResult As System.Windows.Forms.DataGridView
    Friend WithEvents tsbExcelExport As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbWordExport As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbnPDF As System.Windows.Forms.ToolStripButton
    Friend WithEvents lblNomeProgramma As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents optQSR As System.Windows.Forms.RadioButton
    Friend WithEvents lblNotaDew As System.Windows.Forms.Label
    Friend WithEvents lblEnergySaving As System.Windows.Forms.Label
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents cmbModelNew As System.Windows.Forms.ComboBox
    Friend WithEvents optR513A As System.Windows.Forms.RadioButton
    Friend WithEvents PcbR513A As System.Windows.Forms.PictureBox

#Region "Variabili"
    Dim contPrint As String = ""
    Private _results As String
    Private TipoGriglia As Integer
    Private CondensazioneAcqua As Boolean

    ''' <summary>
    ''' An array bounded by this constant holds NumeroModelli + 1 entries, because a Visual Basic
    ''' bound is the last index: 120 gives indices 0 to 120.
    ''' </summary>
    Const NumeroModelli As Integer = 120

    Dim MDL(NumeroModelli) As Integer
    ''' <summary>
    ''' These arrays have no As clause, so their elements are Object.
    ''' </summary>
    Dim DF(NumeroModelli)
    Dim DF_fin(NumeroModelli)
    Dim NAM(NumeroModelli)
    ''' <summary>
    ''' Each of these five arrays has indices 0 to 4.
    ''' </summary>
    Dim pos(4)
    Dim segno(4)
    Dim range(4)
    Dim ind(4)
    Dim ind1(4)
    ''' <summary>
    ''' Two-dimensional, with 121 rows by 43 columns, which makes 5203 elements.
    ''' </summary>
    Dim alfa(NumeroModelli, 42)
#End Region

#Region "StringheEtichette"
    Dim etichettaAria As String = ""
    Dim etichettaAcqua As String = ""
#End Region

    ''' <summary>
    ''' InitializeComponent must run first so that the control fields exist before any code uses
    ''' them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
