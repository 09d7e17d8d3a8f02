''' <summary>
''' Program entry point: fills shared globals with the database connection string, supplier details,
''' TCP server endpoint and credentials, a demo licence and the business year, then shows the main
''' form. Every global is assigned before the form is constructed. ShowDialog blocks, so main
''' returns only after that form closes.
''' </summary>
Module mod_startup
    Public mem_Frm_MAIN As frm_Lanrera__MAIN

    Sub main()
        Dim server As String = "DEV-PC\MSSQLSERVER2008"
        Dim database As String = "BluePOS_2019"
        Dim userid As String = "sa"
        Dim supassword As String = System.Configuration.ConfigurationManager.AppSettings("DB_SA_PASSWORD")

        PubVar_DB_CONNECTION_STRING = "server=" & server & ";database=" & database & ";uid=" & userid & ";pwd=" & supassword & ";"

        PubVar_Dobavljac_LANRERA_Source = "LANRERA DINAMIC"
        PubVar_Dobavljac_LANRERA_Naziv = "Lanrera Trgovina d.o.o."
        PubVar_Dobavljac_LANRERA_Adresa = "Primjerna ulica 1"
        PubVar_Dobavljac_LANRERA_Mjesto = "10000 ZAGREB"
        PubVar_Dobavljac_LANRERA_OIB = "00000000000"
        PubVar_Dobavljac_LANRERA_IBAN = "HR0000000000000000000"

        PubVar_TCP_SERVER_HOST = "127.0.0.1"
        PubVar_TCP_SERVER_PORT = 29600
        PubVar_TCP_SERVER_USER = "103"
        PubVar_TCP_SERVER_SIFRA = System.Configuration.ConfigurationManager.AppSettings("LANRERA_SERVER_PASSWORD")

        PubVar_varConfig_LICENCE_WORK = New cls_settings_licence
        ' The licence object is created on the line above so that its program type can be set to
        ' demo here.
        PubVar_varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM1 = cls_settings_licence.enum_program_types.demo

        PubVar_POSLOVNA_GODINA = 2019

        mem_Frm_MAIN = New frm_Lanrera__MAIN()
        mem_Frm_MAIN.ShowDialog()
    End Sub

End Module
