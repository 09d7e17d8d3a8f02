Imports System.IO
Imports Xunit

''' <summary>
''' The super-admin password gate of Alati > Podešavanje > Fiskalizacija > Postavke: the password read
''' on the numeric keypad (frm_Input_NUMBER, the PC edition's) and compared with the super-admin
''' password, behind the licence, through the shared fixture.
''' </summary>
Public Class SuperAdminGateTests
    Implements IClassFixture(Of SuperAdminGateTests.Program)

    ''' <summary>The program behind the licence; a PC edition set in memory (the licence stays unregistered).</summary>
    Public Class Program
        Inherits ZalnoNorProgram
        Public Sub New()
            MyBase.New()
        End Sub

        Protected Overrides Sub Prepare(ByVal programFolder As String)
        End Sub

        ' The licence stays unregistered; its features are set in memory, as a registered copy has them.
        Protected Overrides Sub Licensed()
            For Each lic In {mod_CONFIGURATION.varConfig_LICENCE_MAIN, mod_CONFIGURATION.varConfig_LICENCE_WORK}
                lic.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC
            Next
        End Sub
    End Class

    Private ReadOnly P As Program

    Public Sub New(p As Program)
        Me.P = p
    End Sub

    Private Shared Function Keypad(digits As String) As Func(Of Form, Type)
        Return ZalnoNorProgram.OnForm(Of frm_Input_NUMBER)(Sub(f)
                                                               f.txt_value.Text = digits
                                                               f.btn_OK.PerformClick()
                                                           End Sub)
    End Function

    ' The super-admin digits open the fiscal settings form with the settings of the program's file.
    <Fact>
    Public Sub Fiscal_settings_open_after_the_super_admin_password()
        Dim values As New List(Of String)
        P.RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_ser_pod_fisk_postavke"),
                 Keypad(mod_CONFIGURATION.str_CONFIG_SUPER_ADMIN_Password),
                 ZalnoNorProgram.OnForm(Of frm_Service_Pod_Fiskal_SETTINGS)(Sub(f)
                                                                                For Each r In ZalnoNorProgram.Grid(f).Rows
                                                                                    values.Add(CStr(r.Cells("Settings_Value").Value))
                                                                                Next
                                                                                f.UltraButton_Cancel.PerformClick()
                                                                            End Sub))
        Assert.Contains("https://127.0.0.1:9/FiskalizacijaService", values)
        Assert.Contains("PP1", values)
        Assert.Empty(P.Messages)
    End Sub

    ' Another number gets the program's wrong-password box, and no settings form.
    <Fact>
    Public Sub Wrong_number_gets_the_wrong_password_box()
        P.RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_ser_pod_fisk_postavke"), Keypad("1234"))
        Assert.Equal({frm_SistPos_MsgBox_WRONG_PASSWORD}, P.Messages)
    End Sub

End Class
