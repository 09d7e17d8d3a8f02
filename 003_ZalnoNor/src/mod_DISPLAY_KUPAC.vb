' Lists the customer display models as a DataTable built fresh on each call. Each row holds an ID,
' a name, a description and six control strings: cursor home, clear, cursor off, cursor on, blink
' on and blink off. The control values are stored as the literal text of VB Chr(...) expressions,
' not as the characters themselves. DisplayKupacObj is a module-level field that holds the shared
' display object.
Imports System.Management
Imports System.Net.Sockets
Imports Winforms = System.Windows.Forms
Imports System
Imports System.IO.Ports
Imports System.ServiceProcess

Module mod_DISPLAY_KUPAC


    ' *************************************************************
    ' 8020102 - DISPLEJ ZA PRIKAZ ZA KUPCE 
    ' mod_DISPLAY_KUPAC
    ' OBJECTI cls_SER_DISPLAY_KUPAC
    ' ************************************************************* 

    ' *************************************************************
    '
    '  DECLARE OBJECT
    '
    ' *************************************************************
    Public DisplayKupacObj As cls_ser_DISPLAY_KUPAC


    ''' <summary>
    ''' A new table is created on every call, so changes a caller makes to it do not carry over to
    ''' later calls.
    ''' </summary>
    Function GetKupacDisplay_Devices_DataTable() As DataTable

        Dim dt_LIST_MAIN As New DataTable
        dt_LIST_MAIN.Columns.Add("DeviceID", System.Type.GetType("System.Int32"))
        dt_LIST_MAIN.Columns.Add("DeviceName", System.Type.GetType("System.String"))
        dt_LIST_MAIN.Columns.Add("DeviceDescription", System.Type.GetType("System.String"))

        ' The column order must match the argument order in the Rows.Add calls below, because
        ' values are placed by position.
        dt_LIST_MAIN.Columns.Add("CONTROL_Cursor_Home", System.Type.GetType("System.String"))
        dt_LIST_MAIN.Columns.Add("CONTROL_Text_Clear", System.Type.GetType("System.String"))
        dt_LIST_MAIN.Columns.Add("CONTROL_Cursor_OFF", System.Type.GetType("System.String"))
        dt_LIST_MAIN.Columns.Add("CONTROL_Cursor_ON", System.Type.GetType("System.String"))
        dt_LIST_MAIN.Columns.Add("CONTROL_Blink_ON", System.Type.GetType("System.String"))
        dt_LIST_MAIN.Columns.Add("CONTROL_Blink_OFF", System.Type.GetType("System.String"))


        ' OSNOVNI DEFAULT DISPLAY KUPAC
        dt_LIST_MAIN.Rows.Add(1, "Default", "", "", "", "", "", "", "")

        ' Rows 2 and 3 share every control string except cursor home, which is a three-part Chr
        ' expression here and a single Chr(11) in row 3. Row 1 leaves all six control strings
        ' empty.
        dt_LIST_MAIN.Rows.Add(2, mod_LANGUAGE_NEW.str_DISPLAY_KUPAC_BIXOLON_BCD_1100, "BCD-1100D, Vakumski flourescentni display za kupca (VFD), Broj znakova 40 (20 znakova × 2 reda), Svijetlina 700 cd / m2, Kut gledanja 52°(5 pozicija), Horizontalna rotacija Max. 360°.", "Chr(27) + Chr(91)+ Chr(72)", "Chr(12)", "Chr(31) + Chr(67) + Chr(0)", "Chr(31) + Chr(67) + Chr(1)", "Chr(31) + Chr(69) + Chr(6)", "Chr(31) + Chr(69) + Chr(0)")
        dt_LIST_MAIN.Rows.Add(3, mod_LANGUAGE_NEW.str_DISPLAY_KUPAC_BIXOLON_BCD_2000, "BCD-2000, Vakumski flourescentni display za kupca (VFD), Broj znakova 40 (20 znakova × 2 reda), Svijetlina 700 cd / m2, Kut gledanja 52°(5 pozicija), Horizontalna rotacija Max. 360°.", "Chr(11)", "Chr(12)", "Chr(31) + Chr(67) + Chr(0)", "Chr(31) + Chr(67) + Chr(1)", "Chr(31) + Chr(69) + Chr(6)", "Chr(31) + Chr(69) + Chr(0)")

        ' The table is returned without a primary key, so DeviceID uniqueness rests only on the
        ' fixed values 1 to 3 above.
        Return dt_LIST_MAIN

    End Function

End Module
