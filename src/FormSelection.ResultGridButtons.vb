Partial Public Class FormSelection

    ''' <summary>
    ''' The result grid's buttons for the dryer of the clicked column (dryers from column 2): the
    ''' row-0 energy-saving picture opens EnergySaving, the row-29 "€" button the cost comparison.
    ''' Both forms read the dryer from ESModel: 0 model, 1 pressure drop at the maximum flow, 2
    ''' absorbed power (kW), 3 maximum flow, 4 working pressure, 5 dew point, 6 inlet temperature,
    ''' 7 required flow, 8 pressure drop at the required flow, 11 power supply (volt/phases/hertz).
    ''' </summary>
    Private Sub dataResult_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dataResult.CellClick
        If e.ColumnIndex < 2 OrElse e.ColumnIndex - 2 >= MyListOfDryerTable.Count Then Exit Sub
        Dim risparmio As Boolean = e.RowIndex = 0 AndAlso TypeOf dataResult.Rows(0).Cells(e.ColumnIndex) Is DataGridViewImageCell
        If Not risparmio And e.RowIndex <> 29 Then Exit Sub

        ' The forms take the flows in m³/h at 20 °C and turn them into the chosen unit; these are
        ' the inverses of EnergySaving_Load's factors, from Nm³/h, m³/h, m³/min, cfm and Scfm.
        Dim fattore() As Double = {293.15 / 273.15, 1, 60, 1.7246422098618837, 1.6992610837438422}
        With MyListOfDryerTable(e.ColumnIndex - 2)
            ESModel(0) = .Modello
            ESModel(1) = .dp_m
            ESModel(2) = .Pass
            ESModel(3) = .FlowCalcolato * fattore(flussoaria)
            ESModel(4) = .PRS
            ESModel(5) = .DWP
            ESModel(6) = .TING
            ESModel(7) = .FlowRichiesto * fattore(flussoaria)
            ESModel(8) = .Dp_reale
            ESModel(11) = .Alimentazione
            indice = .Indice
            IndiceModello = .Indice
        End With

        If risparmio Then
            Dim FormES As New EnergySaving
            FormES.cmbAirFlow_Selected_Index = cmbAirFlow.SelectedIndex
            FormES.ShowDialog()
        Else
            Dim FormCostComp As New frmCostComp
            ' " m³/h FAD 20°C" gives "m³/h", the unit names frmCostComp knows.
            FormCostComp.flowUM = umpor.Trim.Split(" "c)(0)
            FormCostComp.ShowDialog()
        End If
    End Sub

End Class
