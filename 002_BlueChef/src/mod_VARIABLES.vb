''' <summary>
''' Globals: main form, a cls_NARUDZBE_ALL_GUI instance, demo flag and version string.
''' </summary>
Public Module mod_VARIABLES

    Public PubVar_FORM_MAIN As frm__M_A_I_N
    Public PubVar_NARUDZBE_ALL_GUI As cls_NARUDZBE_ALL_GUI


    Public PubVar_IS_DEMO As Boolean = False

    Public PubVar_PROGRAM_VERSION As String = "1.0.0."
End Module
