Partial Class DryRatingDataSet
    Partial Public Class tbl_DryRatingDataTable

    End Class


End Class
