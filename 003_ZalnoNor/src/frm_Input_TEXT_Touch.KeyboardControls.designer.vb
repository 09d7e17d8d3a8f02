Partial Class frm_Input_TEXT_Touch
    Inherits System.Windows.Forms.Form

    Friend WithEvents btn_key_TWOPOINTS As Infragistics.Win.Misc.UltraButton
    Friend WithEvents text_keyboard As System.Windows.Forms.TextBox
    Friend WithEvents btn_key_RIGHT As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_key_BACKSPACE As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_key_LIMITER As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_key_POINT As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_key_MINUS As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_key_ENTER As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_key_X As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_key_CH As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_key_Y As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_key_C As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_key_V As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_key_B As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_key_L As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_key_CHH As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_key_ZH As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_key_LEFT As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_key_MIN As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_key_N As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_key_M As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_key_SPACE As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_key_0 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_key_QUESTION As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_key_PLUS As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_key_DEL As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_key_K As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_key_S As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_key_D As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_key_F As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_key_G As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_key_H As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_key_J As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_key_DH As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_key_SH As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_key_CAPSLOCK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_key_A As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_key_W As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_key_E As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_key_R As Infragistics.Win.Misc.UltraButton
End Class
