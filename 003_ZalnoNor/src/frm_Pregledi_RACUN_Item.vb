' Declares the controls of a Windows Forms window (many labels, a picture box, a group box and a
' panel) and a public CurrentBill field holding a cls_main_RACUN. Each control field is Friend
' WithEvents, so code elsewhere in the assembly can reach it and attach handlers with Handles
' clauses.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_Pregledi_RACUN_Item
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every field here stays Nothing until the form's designer initialization assigns a control to
    ''' it, so touching one earlier fails.
    ''' </summary>
    Friend WithEvents lbl_stat31 As System.Windows.Forms.Label
    Friend WithEvents picbox_qr_code As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_nadnevak As System.Windows.Forms.Label
    Friend WithEvents lbl_stat33 As System.Windows.Forms.Label
    Friend WithEvents lbl_nadnevak_dospijeca As System.Windows.Forms.Label
    Friend WithEvents lbl_stat34 As System.Windows.Forms.Label
    Friend WithEvents gbox_napojnica As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_stat35 As System.Windows.Forms.Label
    Friend WithEvents lbl_nap_fisk_vrijeme_slanja As System.Windows.Forms.Label
    Friend WithEvents lbl_nap_fisk_naknadna_dostava As System.Windows.Forms.Label
    Friend WithEvents lbl_stat40 As System.Windows.Forms.Label
    Friend WithEvents lbl_nap_fisk_np As System.Windows.Forms.Label
    Friend WithEvents lbl_stat36 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat41 As System.Windows.Forms.Label
    Friend WithEvents lbl_nap_fisk_vrijeme_obrade As System.Windows.Forms.Label
    Friend WithEvents lbl_nap_fisk_uuid As System.Windows.Forms.Label
    Friend WithEvents lbl_stat37 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat38 As System.Windows.Forms.Label
    Friend WithEvents lbl_nap_fisk_placanje_napojnice As System.Windows.Forms.Label
    Friend WithEvents lbl_stat39 As System.Windows.Forms.Label
    Friend WithEvents lbl_nap_fisk_iznos_napojnice As System.Windows.Forms.Label
    Friend WithEvents lbl_nap_fisk_fiskalizirano As System.Windows.Forms.Label
    Friend WithEvents lbl_stat42 As System.Windows.Forms.Label
    Friend WithEvents Panel_Buttons_UpDown As System.Windows.Forms.Panel
    Friend WithEvents lbl_fisk2_posrednik As System.Windows.Forms.Label
    Friend WithEvents lbl_fisk2_id As System.Windows.Forms.Label
    Friend WithEvents lbl_stat45 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat44 As System.Windows.Forms.Label
    Friend WithEvents lbl_tip_fiskalizacije As System.Windows.Forms.Label
    Friend WithEvents lbl_stat46 As System.Windows.Forms.Label
    Friend WithEvents lbl_nadnevak_isporuke As System.Windows.Forms.Label
    Friend WithEvents lbl_stat47 As System.Windows.Forms.Label
    ''' <summary>
    ''' Unlike the fields above, this uses the bare type name Label, which compiles only while
    ''' System.Windows.Forms is imported for this file or project.
    ''' </summary>
    Friend WithEvents lbl_text_porezne_obveze As Label

    ''' <summary>
    ''' Has no initializer, so it stays Nothing until a caller assigns it; any code reading it
    ''' before then gets Nothing.
    ''' </summary>
    Public CurrentBill As cls_main_RACUN
End Class
