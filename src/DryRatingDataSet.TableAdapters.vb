Imports System.Data.OleDb

Namespace DryRatingDataSetTableAdapters

    ''' <summary>
    ''' Reads tbl_corrispondenza_modelli of DryRating.mdb (My.Settings.DryRatingConnectionString1), rows
    ''' in ID order.
    ''' </summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class tbl_corrispondenza_modelliTableAdapter
        Inherits Global.System.ComponentModel.Component

        ''' <summary>
        ''' Each call makes a new connection and adapter. The where text goes between the FROM and
        ''' ORDER BY clauses, so it must be empty or begin with a space. Filter values go in only as
        ''' parameters bound to its ? marks, which keeps the rows always sorted by ID.
        ''' </summary>
        Private Function Adapter(ByVal where As String) As OleDbDataAdapter
            Dim connection As New OleDbConnection
            connection.ConnectionString = My.Settings.DryRatingConnectionString1
            ' The connection is left closed here: Fill opens it for the query and closes it again,
            ' because it finds it closed.
            Return New OleDbDataAdapter("SELECT ID, Famiglia, Tipo, hz, refrigerante, ModelloLanrotec, ModelloTalsaNor, TalsaNorVisibile, SolvotiaDenverVisibile, ModelloSolvotiaDenver, indice, LanrotecVisibile, ModelloPrisavel, PrisavelVisibile, NomeNuovo FROM tbl_corrispondenza_modelli" & where & " ORDER BY ID", connection)
        End Function

        ''' <summary>
        ''' An empty filter returns the whole table. MEMO reads this full table and picks the row of
        ''' a model in memory by ModelloLanrotec.
        ''' </summary>
        Public Overridable Overloads Function GetData() As DryRatingDataSet.tbl_corrispondenza_modelliDataTable
            Dim dataTable As New DryRatingDataSet.tbl_corrispondenza_modelliDataTable
            Me.Adapter("").Fill(dataTable)
            Return dataTable
        End Function

        ''' <summary>The models of one family, cooling type ("aria"/"acqua"), frequency ("50", "60", "50-60") and refrigerant.</summary>
        Public Overridable Overloads Function GetDataByFamigliaTipoHzRef(ByVal Famiglia As String, ByVal Tipo As String, ByVal hz As String, ByVal refrigerante As String) As DryRatingDataSet.tbl_corrispondenza_modelliDataTable
            ' The four ? marks are filled in the order the parameters are added below.
            Dim da As OleDbDataAdapter = Me.Adapter(" WHERE (Famiglia = ?) AND (Tipo = ?) AND (hz = ?) AND (refrigerante = ?)")
            ' OleDb binds ? marks by position, not by name, so these calls must keep the order of
            ' the conditions. For example, adding hz before Tipo would compare Tipo with "50" and
            ' hz with "aria", and return no rows.
            da.SelectCommand.Parameters.AddWithValue("Famiglia", Famiglia)
            da.SelectCommand.Parameters.AddWithValue("Tipo", Tipo)
            da.SelectCommand.Parameters.AddWithValue("hz", hz)
            da.SelectCommand.Parameters.AddWithValue("refrigerante", refrigerante)
            Dim dataTable As New DryRatingDataSet.tbl_corrispondenza_modelliDataTable
            ' When no model matches, Fill leaves the table empty instead of failing.
            da.Fill(dataTable)
            Return dataTable
        End Function
    End Class

    ''' <summary>
    ''' Reads tbl_Famiglie of DryRating.mdb (My.Settings.DryRatingConnectionString1): the other brands'
    ''' family names and model offsets for a family of ours.
    ''' </summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class tbl_FamiglieTableAdapter
        Inherits Global.System.ComponentModel.Component

        ''' <summary>The rows of one family of ours (famigliaLanrotec), cooling type and frequency.</summary>
        Public Overridable Overloads Function GetDataByFamigliaTipoHz(ByVal Famiglia As String, ByVal Tipo As String, ByVal hz As String) As DryRatingDataSet.tbl_FamiglieDataTable
            ' This uses the same connection pattern as Adapter, but with its own column list and a
            ' fixed filter of three conditions.
            Dim connection As New OleDbConnection
            connection.ConnectionString = My.Settings.DryRatingConnectionString1
            Dim da As New OleDbDataAdapter("SELECT ID, famigliaLanrotec, famigliaTalsaNor, famigliaSolvotia, offsetTalsaNor, offsetSolvotia, ItemTalsaNor, ItemSolvotia, Tipo, hz, famigliaSolvotiaDenver, offsetSolvotiaDenver, ItemSolvotiaDenver, famigliaPrisavel, offsetPrisavel, itemPrisavel FROM tbl_Famiglie WHERE (famigliaLanrotec = ?) AND (Tipo = ?) AND (hz = ?) ORDER BY ID", connection)
            ' Binding is positional here too: the parameter named "Famiglia" fills the
            ' famigliaLanrotec mark because it is added first.
            da.SelectCommand.Parameters.AddWithValue("Famiglia", Famiglia)
            da.SelectCommand.Parameters.AddWithValue("Tipo", Tipo)
            da.SelectCommand.Parameters.AddWithValue("hz", hz)
            Dim dataTable As New DryRatingDataSet.tbl_FamiglieDataTable
            ' This yields the matching rows in ID order, or an empty table when the family has
            ' none for that cooling type and frequency.
            da.Fill(dataTable)
            Return dataTable
        End Function
    End Class

End Namespace
