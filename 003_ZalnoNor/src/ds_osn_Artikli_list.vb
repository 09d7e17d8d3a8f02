Partial Class ds_osn_Artikli_list
End Class
