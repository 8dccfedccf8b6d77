Imports System.Xml

''' <summary>
''' The user's choices kept from one start to the next, and the generic texts of the chosen
''' language.
''' </summary>
Module Utility

    ''' <summary>
    ''' Reads language, CLIENTE and RIFERIMENTO back from the configuration file. Without the file
    ''' the current values stay.
    ''' </summary>
    Public Sub ReadConfiguration()
        If Not IO.File.Exists(FileConfigurazione) Then Exit Sub
        Dim documento As New XmlDocument
        documento.XmlResolver = Nothing
        documento.Load(FileConfigurazione)
        Dim nodo As XmlNode = documento.DocumentElement
        language = nodo("language").InnerText
        CLIENTE = nodo("cliente").InnerText
        RIFERIMENTO = nodo("riferimento").InnerText
    End Sub

    ''' <summary>
    ''' Writes language, CLIENTE and RIFERIMENTO to the configuration file.
    ''' </summary>
    Public Sub WriteConfiguration()
        Dim documento As New XmlDocument
        Dim nodo As XmlElement = documento.AppendChild(documento.CreateElement("Configuration"))
        nodo.AppendChild(documento.CreateElement("language")).InnerText = language
        nodo.AppendChild(documento.CreateElement("cliente")).InnerText = CLIENTE
        nodo.AppendChild(documento.CreateElement("riferimento")).InnerText = RIFERIMENTO
        documento.Save(FileConfigurazione)
    End Sub

    ''' <summary>
    ''' ElemGen takes the cooling names (0 air, 1 water) in upper case, as the data sheet compares
    ''' them with the upper-cased TypeRaff, and MsgError the message texts, both in the chosen
    ''' language and in ID order.
    ''' </summary>
    Public Sub RecuperaElementiGenerici()
        ElemGen = Varie.LeggiTesti("ElemGen", language).Select(Function(testo) UCase(testo)).ToArray
        MsgError = Varie.LeggiTesti("MsgError", language)
    End Sub

End Module
