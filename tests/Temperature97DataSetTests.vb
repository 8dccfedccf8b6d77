Public Class Temperature97DataSetTests

    <Fact>
    Public Sub TypedRowsFillAndReadBack()
        Dim ds As New Temperature97DataSet
        Dim riga = ds.TemperatureMedie.NewTemperatureMedieRow
        riga.City = "Roma"
        riga.Trimestre1 = 9.5
        riga.Trimestre3 = 24.5
        ds.TemperatureMedie.AddTemperatureMedieRow(riga)

        Assert.Equal(1, ds.TemperatureMedie.Count)
        Assert.Equal("Roma", ds.TemperatureMedie(0).City)
        Assert.Equal(9.5F, ds.TemperatureMedie(0).Trimestre1)
        Assert.Equal(24.5F, ds.TemperatureMedie(0).Trimestre3)
    End Sub

End Class
