Partial Class frm_Main_POSTAVKE
    Inherits System.Windows.Forms.Form

End Class
