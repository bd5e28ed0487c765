Partial Class IZVJESTAJI_AMBALAZA
    Partial Class DT_Statistika_KeseDataTable

        ''' <summary>
        ''' Raised before a row in this table changes; with an empty body, every change goes through
        ''' as made.
        ''' </summary>
        Private Sub DT_Statistika_KeseDataTable_DT_Statistika_KeseRowChanging(ByVal sender As System.Object, ByVal e As DT_Statistika_KeseRowChangeEvent) Handles Me.DT_Statistika_KeseRowChanging

        End Sub

    End Class

End Class
