' Serves as the startup screen. It applies branding, loads stored settings and localized captions,
' and then hands over to the selection form. On load it takes the branding either from custom.xml
' or from a built-in brand table, reads the configuration, and fills the captions from an OLE DB
' table keyed by form name and language column. The flag buttons change the shared language code,
' save the configuration and reload the captions. The enter button copies the customer and
' reference into shared variables, saves them and opens FormSelection. The state is held in shared
' variables that this class does not declare, such as BRAND, language, programma, revisione,
' CLIENTE and RIFERIMENTO.
Imports System.Xml
Imports Microsoft.VisualBasic
Imports System
Imports System.IO
Imports System.Resources
Imports System.Data.OleDb
Imports System.Data


Public Class FormMain


    Private Sub LinkLabel1_LinkClicked(sender As Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Try
            System.Diagnostics.Process.Start("http://" & LinkLabel1.Text)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmdExit_Click(sender As System.Object, e As System.EventArgs) Handles cmdExit.Click
        Close()
    End Sub

    Private Sub cmdEntra_Click(sender As System.Object, e As System.EventArgs) Handles cmdEntra.Click

        Try
            ' The shared variables are updated before WriteConfiguration runs, so the saved
            ' configuration holds the values just typed.
            CLIENTE = txtCust.Text
            RIFERIMENTO = txtRef.Text

            Call WriteConfiguration()

            Dim frm As FormSelection = New FormSelection

            ' The form is hidden before the selection form is shown, and Close then disposes it.
            Me.Hide()
            frm.Show()
            Me.Close()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try


    End Sub


    ''' <summary>
    ''' The order matters: NewBrand sets programma and revisione, which the title and TraduciForm's
    ''' revision label then use.
    ''' </summary>
    Private Sub FormMain_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load

        ' BrandAttivi overwrites BRAND with the same value, so this assignment has effect only on
        ' the custom.xml path.
        BRAND = "LANROTEC"


        Call NewBrand()

        Call ReadConfiguration()

        Call TraduciForm()

        Me.Text = programma
        txtCust.Text = CLIENTE
        txtRef.Text = RIFERIMENTO
        ' TraduciForm replaces LblRevision.Text with the database text and appends the revision
        ' number to the translated label.

        Dim ver As System.Version

        ' CurrentDeployment throws when the application was not started as a ClickOnce deployment,
        ' and the Catch swallows that case.
        Try
            Dim ad As System.Deployment.Application.ApplicationDeployment = _
          System.Deployment.Application.ApplicationDeployment.CurrentDeployment
            ver = ad.CurrentVersion
        Catch ex As Exception
            ' Can't read the deployed version
        End Try

    End Sub


    ''' <summary>
    ''' When custom.xml exists in the current directory, the text of /Data/active names a sibling
    ''' element under /Data that holds the brand settings. For example, active "ACME" selects
    ''' /Data/ACME. Without the file, the built-in table in BrandAttivi is used.
    ''' </summary>
    Public Sub NewBrand()


        Dim ActiveBrand As String

        ' With Resume Next, each failing statement is skipped and execution continues. A missing
        ' child element or a non-numeric offset therefore leaves only that field unchanged, and
        ' partial branding still applies.
        On Error Resume Next
        If IO.File.Exists("custom.xml") Then

            Dim customPath As String = "custom.xml"

            Dim xml As XmlDocument = New XmlDocument
            xml.Load(customPath)

            Dim Node As XmlNode
            Node = xml.DocumentElement.SelectSingleNode("/Data/active")

            ActiveBrand = Node.InnerText
            MYNEWBRAND = ActiveBrand

            ' If the active element is missing, ActiveBrand stays Nothing and this XPath becomes
            ' "/Data/". That path raises an error, which is skipped, so Node stays Nothing and the
            ' branch below does not run.
            Node = xml.DocumentElement.SelectSingleNode(("/Data/" + ActiveBrand))


            If Not IsNothing(Node) Then

                programma = Node("Name").InnerText
                revisione = Node("Revision_Maior").InnerText
                revisioneMinor = Node("Revision_minor").InnerText
                DITTA = Node("producer").InnerText

                LblCopyRight.Text = Node("Copy").InnerText


                LinkLabel1.Text = Node("web").InnerText
                ' The element text is converted implicitly to Integer, and the link moves left by
                ' that many pixels. For example, webOffset 20 moves it from X=300 to X=280, while
                ' a negative value moves it right.
                Dim xOffset As Integer = Node("webOffset").InnerText
                LinkLabel1.Location = New System.Drawing.Point(LinkLabel1.Location.X - xOffset, LinkLabel1.Location.Y)

                strLogo = Node("logo").InnerText
                ' Image paths are built from the working directory, not the executable folder. If
                ' the logo file is missing, FromFile fails and the error is skipped, so the
                ' designer image stays.
                strLogo = My.Computer.FileSystem.CurrentDirectory & "/Resources/" & strLogo
                strImagePST = My.Computer.FileSystem.CurrentDirectory & "/Resources/" & Node("PST").InnerText
                strImageQSR = My.Computer.FileSystem.CurrentDirectory & "/Resources/" & Node("QSR").InnerText
                strImageSPE = My.Computer.FileSystem.CurrentDirectory & "/Resources/" & Node("SPE").InnerText
                strImageSPH = My.Computer.FileSystem.CurrentDirectory & "/Resources/" & Node("SPH").InnerText
                strImageSPL = My.Computer.FileSystem.CurrentDirectory & "/Resources/" & Node("SPL").InnerText

                strImagePSH = My.Computer.FileSystem.CurrentDirectory & "/Resources/" & Node("PSH").InnerText


                PictureBox1.Image = Image.FromFile(strLogo)

                ' The flags and family values are stored as read from the element text and
                ' converted to the types of the shared variables.
                PSHVisible = Node("PSHVisible").InnerText
                PSTVisible = Node("PSTVisible").InnerText
                QSRVisible = Node("QSRVisible").InnerText
                SPEVisible = Node("SPEVisible").InnerText
                SPHVisible = Node("SPHVisible").InnerText
                SPLVisible = Node("SPLVisible").InnerText

                PSHFamiglia = Node("PSHFamiglia").InnerText
                PSTFamiglia = Node("PSTFamiglia").InnerText
                QSRFamiglia = Node("QSRFamiglia").InnerText
                SPEFamiglia = Node("SPEFamiglia").InnerText
                SPHFamiglia = Node("SPHFamiglia").InnerText


            End If

        Else

            ' With no custom.xml, revisioneMinor is not set, so the revision popup shows whatever
            ' value it already holds.
            BrandAttivi()

        End If

    End Sub


    ''' <summary>
    ''' Each flag button stores a code that must match a column name in tbl_DryRating, because
    ''' TraduciForm selects that column directly.
    ''' </summary>
    Private Sub cmdItalia_Click(sender As System.Object, e As System.EventArgs) Handles cmdItalia.Click
        language = "I"
        Call WriteConfiguration()
        Call TraduciForm()

    End Sub

    Private Sub CmdGranBretagna_Click(sender As System.Object, e As System.EventArgs) Handles CmdGranBretagna.Click
        language = "UK"
        Call WriteConfiguration()
        Call TraduciForm()
    End Sub

    Private Sub cmdGermania_Click(sender As System.Object, e As System.EventArgs) Handles cmdGermania.Click
        language = "D"
        Call WriteConfiguration()
        Call TraduciForm()
    End Sub

    Private Sub cmdFrancia_Click(sender As System.Object, e As System.EventArgs) Handles cmdFrancia.Click
        language = "F"
        Call WriteConfiguration()
        Call TraduciForm()
    End Sub

    Private Sub cmdSpagna_Click(sender As System.Object, e As System.EventArgs) Handles cmdSpagna.Click
        language = "E"
        Call WriteConfiguration()
        Call TraduciForm()
    End Sub

    Private Sub Label1_Click(sender As System.Object, e As System.EventArgs) Handles Label1.Click

        Dim frm As New FormEULA

        frm.ShowDialog()

    End Sub

    ''' <summary>
    ''' Each case in the built-in brand table sets the window title text, the revision, the producer
    ''' and an embedded logo. Cases that omit the logo or the producer keep the earlier values.
    ''' </summary>
    Private Sub BrandAttivi()

        ' BRAND is set just before the Select, so only the LANROTEC case runs here.
        BRAND = "LANROTEC"

        Select Case BRAND

            Case "PRISAVEL"

                programma = "DryRating Prisavel Kompressoren 17.0"
                revisione = "17.0"
                DITTA = "Prisavel Kompressoren"
                PictureBox1.Image = My.Resources.prisavel
                ' Each case appends to the label's current text, so running BrandAttivi twice
                ' would repeat the producer name. In this class it runs only once, from Load
                ' through NewBrand.
                LblCopyRight.Text = LblCopyRight.Text & " " & DITTA

            Case "LANROTEC"

                programma = "DryRating Lanrotec 17.3"
                revisione = "17.3"
                DITTA = "Seldelio Fennotor Corporation"
                PictureBox1.Image = My.Resources.logo_seldelio
                LblCopyRight.Text = LblCopyRight.Text & " " & DITTA

            Case "DH_US"

                programma = "DryRating DH CAGI 17.0"
                revisione = "17.0"
                DITTA = "Seldelio Fennotor Corporation"
                PictureBox1.Image = My.Resources.logo_dh
                LblCopyRight.Text = LblCopyRight.Text & " " & DITTA

            Case "DH"

                programma = "DryRating DH 17.0"
                revisione = "17.0"
                DITTA = "Seldelio Renvetix Corporation"
                PictureBox1.Image = My.Resources.logo_dh
                LblCopyRight.Text = LblCopyRight.Text & " " & DITTA

            Case "DH_AUS"

                programma = "DryRating DH AUS 17.0"
                revisione = "17.0"
                DITTA = "Seldelio Renvetix Corporation"
                PictureBox1.Image = My.Resources.logo_dh
                LblCopyRight.Text = LblCopyRight.Text & " " & DITTA

            Case "TORNETOR"

                programma = "DryRating Tornetor 17.0"
                revisione = "17.0"
                DITTA = "Seldelio Renvetix Corporation"
                PictureBox1.Image = My.Resources.seldelio_tornetor
                LblCopyRight.Text = LblCopyRight.Text & " " & DITTA

            Case "TORNETOR_US"

                programma = "DryRating Tornetor 17.0 US"
                revisione = "17.0"
                DITTA = "Seldelio Renvetix Corporation"
                PictureBox1.Image = My.Resources.seldelio_tornetor
                LblCopyRight.Text = LblCopyRight.Text & " " & DITTA

            Case "TALSANOR"

                programma = "DryRating TalsaNor 17.0"
                revisione = "17.0"
                DITTA = "TalsaNor"
                PictureBox1.Image = My.Resources.logo_talsanor
                LblCopyRight.Text = LblCopyRight.Text & " " & DITTA

            Case "TALSANOR_US"

                programma = "DryRating Talsanor 17.0 US"
                revisione = "17.0"
                DITTA = "TalsaNor"
                LblCopyRight.Text = LblCopyRight.Text & " " & DITTA

            Case "TALSANOR_AUS"

                programma = "DryRating Talsanor AUS 17.0"
                revisione = "17.0"
                PictureBox1.Image = My.Resources.logo_talsanor
                LblCopyRight.Text = LblCopyRight.Text & " " & DITTA

            Case "BELRANOR_US"

                programma = "SRDryer_US 17.0"
                revisione = "17.0"
                DITTA = "Belranor US"
                LblCopyRight.Text = LblCopyRight.Text & " " & DITTA

            Case "BELRANOR"

                programma = "SRDryer_EU 17.0"
                revisione = "17.0"
                DITTA = "Belranor EU"

                LblCopyRight.Text = LblCopyRight.Text & " " & DITTA

            Case "CHAMPION"

                programma = "Champion CRDii 17.0"
                revisione = "17.0"
                DITTA = "Champion"

                LblCopyRight.Text = LblCopyRight.Text & " " & DITTA

            Case "QUAVARIX"

                programma = "dhCRD 17.0 debug"
                revisione = "17.0"
                DITTA = "Quavarix"

                LblCopyRight.Text = LblCopyRight.Text & " " & DITTA

            Case "SOLVOTIA_BRAMERIX"

                programma = "Dry Rating GD 17.0"
                revisione = "17.0"
                DITTA = "Solvotia Bramerix"
                PictureBox1.Image = My.Resources.solvotia
                LblCopyRight.Text = LblCopyRight.Text & " " & DITTA


        End Select

    End Sub

    ''' <summary>
    ''' Fetches the captions for this form from the table column named after the current language
    ''' code. The captions are taken by row position, so the rows for FormMain must come back as
    ''' enter, exit and revision. Any error, such as a missing column or too few rows, is swallowed
    ''' and the previous captions remain.
    ''' </summary>
    Private Sub TraduciForm()


        Dim connection As New OleDbConnection
        Try

            'LANGUAGE SELECT
            connection.ConnectionString = My.Settings.DryRatingConnectionString1

            connection.Open()


            Dim dt As New DataTable

            ' The code is wrapped in brackets as a column identifier, with any "]" doubled so the
            ' value cannot close the bracket early. For example, "UK" gives [UK].
            Dim select_sql As String = "Select NomeControllo , [" & Replace(language, "]", "]]") & "] FROM tbl_DryRating where form='FormMain'"

            Dim data As New OleDbDataAdapter(select_sql, connection)
            data.Fill(dt)

            connection.Close()


            cmdEntra.Text = dt.Rows(0).Item(1).ToString
            cmdExit.Text = dt.Rows(1).Item(1).ToString
            ' The revision is appended to the translated text; for example, "Revision " and "17.3"
            ' give "Revision 17.3".
            LblRevision.Text = dt.Rows(2).Item(1).ToString & revisione

            'PRINT PAGE
            Using connection2 As New OleDbConnection
            connection2.ConnectionString = My.Settings.DryRatingConnectionString1

            connection2.Open()

            Dim dt2 As New DataTable

            ' Only the two print rows are selected. Row 1 fills the customer label and row 0 the
            ' reference label, which relies on the order in which the provider returns them.
            Dim select_sql2 As String = "SELECT [" & Replace(language, "]", "]]") & "] FROM tbl_DryRating where form='Print' and (NomeControllo = 'printrow1' or NomeControllo = 'printrow2')  "

            Dim data2 As New OleDbDataAdapter(select_sql2, connection)
            data2.Fill(dt2)

            connection2.Close()
            lblCliente.Text = dt2.Rows(1).Item(0).ToString
            lblRiferimento.Text = dt2.Rows(0).Item(0).ToString


            End Using
        Catch ex As Exception

        Finally
            ' The Finally block closes the first connection even when the query or a row lookup
            ' fails, and calling Close on an already closed OleDbConnection is permitted.
            connection.Close()
        End Try


    End Sub

    ''' <summary>
    ''' revisioneMinor is assigned only on the custom.xml path in this class.
    ''' </summary>
    Private Sub LblRevision_Click(sender As System.Object, e As System.EventArgs) Handles LblRevision.Click
        MessageBox.Show("revision: " & revisione & " " & revisioneMinor)
    End Sub
End Class
