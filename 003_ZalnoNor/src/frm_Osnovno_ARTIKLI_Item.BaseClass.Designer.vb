Partial Class frm_Osnovno_ARTIKLI_Item
    Inherits System.Windows.Forms.Form

End Class
