''' <summary>
''' Holds the energy-saving settings and the seasonal results as shared module-level state, which
''' other code in the program reads and writes directly. LoadUserProfile fills part of that state
''' from DryRatingConfig.xml in the current working directory: the selected city row, the currency,
''' the energy cost, each season's operating flag and working days, and eleven usage percentages for
''' each of four quarters. SaveUserProfile writes the same values back into that file. It edits the
''' elements that already exist in the file, so the file has to be created with the full structure
''' before either routine is useful.
''' </summary>
Module EnergySavingModule

    'EnergyConfiguration Var
    Public SceltePercentualiUtilizzo As Boolean
    ''' <summary>
    ''' The bounds are upper bounds, so this is 5 by 12. Load and save touch only rows 0–3 (one per
    ''' quarter) and columns 0–10 (one per perc0…perc100 element).
    ''' </summary>
    Public PercentualiUtilizzo(4, 11) As Integer
    ''' <summary>
    ''' Indices 0–3 map to the Inverno, Primavera, Estate and Autunno sections. Index 4 is not read
    ''' or written by load or save.
    ''' </summary>
    Public PeriodiFunzionamento(4) As Boolean
    Public GiorniLavoroStagionali(4) As Integer
    Public EsisteEnergyConfiguration As Boolean
    Public PrimoAccesso As Boolean

    Public CostoEnergia As Double
    Public OreAnno As Double
    Public RisparmioAnnuale As Double
    Public CostoMassimoAnnuale As Double
    ''' <summary>
    ''' Stored in the XML element RigaCittaSelezionata, which is spelled without the accent.
    ''' </summary>
    Public RigaCittàSelezionata As Integer
    Public Moneta As String

    'LoadSettings Var
    Public UserSettings As Boolean
    Public FactorySettings As Boolean
    Public RunWinter As Boolean
    Public RunSpring As Boolean
    Public RunSummer As Boolean
    Public RunAutumn As Boolean
    Public Lanrotec_Model As String
    Public Lanrotec_DeltaPi As Double
    Public Lanrotec_Compressor_Power As Double
    Public IndiceModello As Integer
    Public ESModel(11)

    'Stagionali Var
    Public P_max_invernale_H
    Public TemperaturaAmbienteMedia(4) As Double
    Public SettimaneInvernali As Double
    Public TotaleOreInvernali As Double
    Public CostoMassimoInvernale As Double
    Public RisparmioInvernale As Double
    Public CostoEffettivoInvernale As Double
    Public PotenzaEquivalenteInvernale As Double
    Public CoefficienteDiRiduzioneInvernale As Double


    Public P_max_primaverile_H
    Public SettimanePrimaverili As Double
    Public TotaleOrePrimaverili As Double
    Public CostoMassimoPrimaverile As Double
    Public RisparmioPrimaverile As Double
    Public CostoEffettivoPrimaverile As Double
    Public PotenzaEquivalentePrimaverile As Double
    Public CoefficienteDiRiduzionePrimaverile As Double


    Public P_max_estiva_H
    Public SettimaneEstive As Double
    Public TotaleOreEstive As Double
    Public CostoMassimoEstivo As Double
    Public RisparmioEstivo As Double
    Public CostoEffettivoEstivo As Double
    Public PotenzaEquivalenteEstiva As Double
    Public CoefficienteDiRiduzioneEstivo As Double


    Public P_max_autunnale_H
    Public SettimaneAutunnali As Double
    Public TotaleOreAutunnali As Double
    Public CostoMassimoAutunnale As Double
    Public RisparmioAutunnale As Double
    Public CostoEffettivoAutunnale As Double
    Public PotenzaEquivalenteAutunnale As Double
    Public CoefficienteDiRiduzioneAutunnale As Double

#Region "LoadUserProfile"

    ''' <summary>
    ''' Every value is converted implicitly from InnerText to the field's type. Double parsing
    ''' follows the current culture, so a file written under a comma-decimal culture may fail or
    ''' misread under a dot-decimal one.
    ''' </summary>
    Sub LoadUserProfile()

        Try
            'CaricamentoConfigurazione Energetica
            Dim UserInputs As System.Xml.XmlDocument
            Dim nodes As Xml.XmlNodeList

            UserInputs = New Xml.XmlDocument
            ' With no resolver, external DTDs or entities referenced by the file are not fetched
            ' while it loads.
            UserInputs.XmlResolver = Nothing
            UserInputs.Load("DryRatingConfig.xml")


            ' The absolute path matches only the root, so this loop runs once. If the root has
            ' another name, it runs zero times and the three fields keep their previous values.
            nodes = UserInputs.DocumentElement.SelectNodes("/DryRatingConfig")
            For Each vnode In nodes
                ' A missing child makes SelectSingleNode return Nothing, and reading InnerText
                ' then throws. Fields assigned before that point keep their new values, because
                ' the handler only reports the error.
                RigaCittàSelezionata = vnode.SelectSingleNode("RigaCittaSelezionata").InnerText
                Moneta = vnode.SelectSingleNode("Moneta").InnerText
                CostoEnergia = vnode.SelectSingleNode("CostoEnergia").InnerText
            Next


            ' If several Inverno elements exist, the last one's values win.
            nodes = UserInputs.DocumentElement.SelectNodes("/DryRatingConfig/Inverno")
            For Each vnode In nodes
                PeriodiFunzionamento(0) = vnode.SelectSingleNode("PeriodiFunzionamento").innerText
                GiorniLavoroStagionali(0) = vnode.SelectSingleNode("GiorniLavoroStagionali").InnerText
            Next

            nodes = UserInputs.DocumentElement.SelectNodes("/DryRatingConfig/Primavera")
            For Each vnode In nodes
                PeriodiFunzionamento(1) = vnode.SelectSingleNode("PeriodiFunzionamento").InnerText
                GiorniLavoroStagionali(1) = vnode.SelectSingleNode("GiorniLavoroStagionali").InnerText
            Next

            nodes = UserInputs.DocumentElement.SelectNodes("/DryRatingConfig/Estate")
            For Each vnode In nodes
                PeriodiFunzionamento(2) = vnode.SelectSingleNode("PeriodiFunzionamento").InnerText
                GiorniLavoroStagionali(2) = vnode.SelectSingleNode("GiorniLavoroStagionali").InnerText
            Next

            nodes = UserInputs.DocumentElement.SelectNodes("/DryRatingConfig/Autunno")
            For Each vnode In nodes
                PeriodiFunzionamento(3) = vnode.SelectSingleNode("PeriodiFunzionamento").InnerText
                GiorniLavoroStagionali(3) = vnode.SelectSingleNode("GiorniLavoroStagionali").InnerText
            Next


            'Caricamento Percentuali Utilizzo Standard
            Dim nodesTrim1 As Xml.XmlNodeList
            Dim iterator1, iterator2, orario As Integer
            nodesTrim1 = UserInputs.DocumentElement.SelectNodes("/DryRatingConfig/PrimoTrimestre")
            ' Both counters must be reset before each quarter. Otherwise iterator2 would already
            ' be 110 and the While loop would be skipped. Because they are not reset inside the
            ' For Each, only the first PrimoTrimestre node is read.
            iterator1 = 0 : iterator2 = 0
            For Each vnode In nodesTrim1
                While (iterator2 <= 100)
                    orario = iterator2
                    ' Column and element name advance together. For example, on the fourth pass
                    ' iterator1 is 3 and iterator2 is 30, so perc30 is stored in column 3. After
                    ' perc100 lands in column 10, iterator2 becomes 110 and the loop ends.
                    PercentualiUtilizzo(0, iterator1) = vnode.SelectSingleNode("perc" & orario).InnerText
                    iterator1 = iterator1 + 1 : iterator2 = iterator2 + 10
                End While
            Next

            Dim nodesTrim2 As Xml.XmlNodeList
            nodesTrim2 = UserInputs.DocumentElement.SelectNodes("/DryRatingConfig/SecondoTrimestre")
            iterator1 = 0 : iterator2 = 0
            For Each vnode In nodesTrim2
                While (iterator2 <= 100)
                    orario = iterator2
                    PercentualiUtilizzo(1, iterator1) = vnode.SelectSingleNode("perc" & orario).InnerText
                    iterator1 = iterator1 + 1 : iterator2 = iterator2 + 10
                End While
            Next

            Dim nodesTrim3 As Xml.XmlNodeList
            nodesTrim3 = UserInputs.DocumentElement.SelectNodes("/DryRatingConfig/TerzoTrimestre")
            iterator1 = 0 : iterator2 = 0
            For Each vnode In nodesTrim3
                While (iterator2 <= 100)
                    orario = iterator2
                    PercentualiUtilizzo(2, iterator1) = vnode.SelectSingleNode("perc" & orario).InnerText
                    iterator1 = iterator1 + 1 : iterator2 = iterator2 + 10
                End While
            Next

            Dim nodesTrim4 As Xml.XmlNodeList
            nodesTrim4 = UserInputs.DocumentElement.SelectNodes("/DryRatingConfig/QuartoTrimestre")
            iterator1 = 0 : iterator2 = 0
            For Each vnode In nodesTrim4
                While (iterator2 <= 100)
                    orario = iterator2
                    PercentualiUtilizzo(3, iterator1) = vnode.SelectSingleNode("perc" & orario).InnerText
                    iterator1 = iterator1 + 1 : iterator2 = iterator2 + 10
                End While
            Next
        Catch ex As Exception
            ' The error is shown and swallowed, so the caller cannot tell whether the profile
            ' loaded fully.
            MessageBox.Show(ex.Message.ToString, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

#End Region

#Region "SaveUserProfile"

    ''' <summary>
    ''' Re-reads the file from disk and changes only the InnerText of existing elements, so any
    ''' other content in the file is preserved. No element is ever created: if one is missing, the
    ''' assignment throws before Save and the file stays unchanged.
    ''' </summary>
    Sub SaveUserProfile()


        Try

            '--INIZIO Salvataggio Energy Saving--'

            Dim UserInputs As System.Xml.XmlDocument
            Dim nodes As Xml.XmlNodeList

            UserInputs = New Xml.XmlDocument
            UserInputs.XmlResolver = Nothing
            UserInputs.Load("DryRatingConfig.xml")

            nodes = UserInputs.DocumentElement.SelectNodes("/DryRatingConfig")

            ' Boolean.ToString gives "True" or "False", which the implicit Boolean conversion in
            ' LoadUserProfile reads back.
            UserInputs.DocumentElement.SelectSingleNode("/DryRatingConfig/Inverno/PeriodiFunzionamento").InnerText = PeriodiFunzionamento(0).ToString
            ' The Integer is converted to a string implicitly on assignment.
            UserInputs.DocumentElement.SelectSingleNode("/DryRatingConfig/Inverno/GiorniLavoroStagionali").InnerText = GiorniLavoroStagionali(0)
            UserInputs.DocumentElement.SelectSingleNode("/DryRatingConfig/Primavera/PeriodiFunzionamento").InnerText = PeriodiFunzionamento(1).ToString
            UserInputs.DocumentElement.SelectSingleNode("/DryRatingConfig/Primavera/GiorniLavoroStagionali").InnerText = GiorniLavoroStagionali(1)
            UserInputs.DocumentElement.SelectSingleNode("/DryRatingConfig/Estate/PeriodiFunzionamento").InnerText = PeriodiFunzionamento(2).ToString
            UserInputs.DocumentElement.SelectSingleNode("/DryRatingConfig/Estate/GiorniLavoroStagionali").InnerText = GiorniLavoroStagionali(2)
            UserInputs.DocumentElement.SelectSingleNode("/DryRatingConfig/Autunno/PeriodiFunzionamento").InnerText = PeriodiFunzionamento(3).ToString
            UserInputs.DocumentElement.SelectSingleNode("/DryRatingConfig/Autunno/GiorniLavoroStagionali").InnerText = GiorniLavoroStagionali(3)
            ' This path is relative to the document element, so it addresses the root's direct
            ' child, the same node that LoadUserProfile reads.
            UserInputs.DocumentElement.SelectSingleNode("RigaCittaSelezionata").InnerText = RigaCittàSelezionata
            UserInputs.DocumentElement.SelectSingleNode("Moneta").InnerText = Moneta
            ' The Double is written in the current culture's format, so it reads back reliably
            ' only under the same culture.
            UserInputs.DocumentElement.SelectSingleNode("CostoEnergia").InnerText = CostoEnergia

            Dim nodesTrim1 As Xml.XmlNodeList
            Dim iterator1, iterator2 As Integer
            nodesTrim1 = UserInputs.DocumentElement.SelectNodes("/DryRatingConfig/PrimoTrimestre")
            ' Same counter scheme as loading: column iterator1 goes to element "perc" & iterator2,
            ' e.g. column 5 to perc50. Resetting the counters before each quarter is required for
            ' the loop to run.
            iterator1 = 0 : iterator2 = 0
            For Each vnode In nodesTrim1
                While (iterator2 <= 100)
                    vnode.SelectSingleNode("perc" & iterator2).InnerText = PercentualiUtilizzo(0, iterator1)
                    iterator1 = iterator1 + 1
                    iterator2 = iterator2 + 10
                End While
            Next

            Dim nodesTrim2 As Xml.XmlNodeList
            nodesTrim2 = UserInputs.DocumentElement.SelectNodes("/DryRatingConfig/SecondoTrimestre")
            iterator1 = 0 : iterator2 = 0
            For Each vnode In nodesTrim2
                While (iterator2 <= 100)
                    vnode.SelectSingleNode("perc" & iterator2).InnerText = PercentualiUtilizzo(1, iterator1)
                    iterator1 = iterator1 + 1
                    iterator2 = iterator2 + 10
                End While
            Next

            Dim nodesTrim3 As Xml.XmlNodeList
            nodesTrim3 = UserInputs.DocumentElement.SelectNodes("/DryRatingConfig/TerzoTrimestre")
            iterator1 = 0 : iterator2 = 0

            For Each vnode In nodesTrim3
                While (iterator2 <= 100)
                    vnode.SelectSingleNode("perc" & iterator2).InnerText = PercentualiUtilizzo(2, iterator1)
                    iterator1 = iterator1 + 1
                    iterator2 = iterator2 + 10
                End While
            Next

            Dim nodesTrim4 As Xml.XmlNodeList
            nodesTrim4 = UserInputs.DocumentElement.SelectNodes("/DryRatingConfig/QuartoTrimestre")
            iterator1 = 0 : iterator2 = 0
            For Each vnode In nodesTrim4
                While (iterator2 <= 100)
                    vnode.SelectSingleNode("perc" & iterator2).InnerText = PercentualiUtilizzo(3, iterator1)
                    iterator1 = iterator1 + 1
                    iterator2 = iterator2 + 10
                End While
            Next

            ' Reached only when every assignment above succeeded. It overwrites the file relative
            ' to the current working directory, which may not be the application folder.
            UserInputs.Save("DryRatingConfig.xml")
            '--FINE Salvatggio Energy Saving--'
        Catch ex As Exception
            ' A failed save is reported but not rethrown, and the in-memory values are left as
            ' they were.
            MessageBox.Show(ex.Message.ToString, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

#End Region

End Module
