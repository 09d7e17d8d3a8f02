Partial Class UserControl_ADMINISTRATOR
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents bw_main As System.ComponentModel.BackgroundWorker
    Friend WithEvents btn_osn_konobari As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_osn_stolovi As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_preg_stornirani_racuni As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_preg_dnevna_lista As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_preg_posebna_lista As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_preg_racuni_za_kred_kartice As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_preg_racuni_za_tvrtke As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_preg_racuni_za_nacin_placanja As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_preg_svi_racuni As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_preg_racuni_za_pojed_tvrtke As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_manag_otvoreni_racuni As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_ser_poslovna_godina As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_ser_dnevni_polog As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraToolbarsManager As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _UserControl_Admin_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _UserControl_Admin_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _UserControl_ADMINISTRATOR_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _UserControl_ADMINISTRATOR_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _UserControl_Admin_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _UserControl_Admin_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _UserControl_ADMINISTRATOR_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _UserControl_ADMINISTRATOR_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
End Class
