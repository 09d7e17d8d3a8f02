' Plays console beeps on background threads so the caller is not held up while they sound. Each
' public sub creates and starts a new thread that runs a private worker, which beeps once, or
' three times with 200 ms pauses. Errors from starting the thread or from beeping are written
' through mod_log_ErrorFileWrite. The starter and its worker log under the same numeric code.
Imports System.Management
Imports System.Net.Sockets
Imports Winforms = System.Windows.Forms
Imports System
Imports System.IO.Ports
Imports System.Threading
Imports System.ServiceProcess


Public Module mod_AUDIO


    '30056002000 - PLAY AUDIO X 1
    '30056002001 - PLAY AUDIO X 3


    Private Thread_START_AUDIO_PLAY_BEEP_X_1 As Thread
    ''' <summary>
    ''' Each call replaces the field with the newest thread, and earlier threads keep running, so
    ''' quick repeated calls can sound at the same time.
    ''' </summary>
    Private Thread_START_AUDIO_PLAY_BEEP_X_3 As Thread

    Sub mod_Audio_PLAY_BEEP_X_1()
        Try
            Thread_START_AUDIO_PLAY_BEEP_X_1 = New Thread( _
                        New ThreadStart( _
                        AddressOf mod_Audio_PLAY_BEEP_X_1_NewThread))
            Thread_START_AUDIO_PLAY_BEEP_X_1.Start()

        Catch ex As Exception
            mod_log_ErrorFileWrite("30056002000" + vbNewLine + ex.ToString)
        End Try
    End Sub

    Sub mod_Audio_PLAY_BEEP_X_3()
        Try
            Thread_START_AUDIO_PLAY_BEEP_X_3 = New Thread( _
                        New ThreadStart( _
                        AddressOf mod_Audio_PLAY_BEEP_X_3_NewThread))
            Thread_START_AUDIO_PLAY_BEEP_X_3.Start()

        Catch ex As Exception
            mod_log_ErrorFileWrite("30056002001" + vbNewLine + ex.ToString)
        End Try
    End Sub


    Private Sub mod_Audio_PLAY_BEEP_X_1_NewThread()
        Try
            System.Console.Beep()
        Catch ex As Exception
            mod_log_ErrorFileWrite("30056002000" + vbNewLine + ex.ToString)
        End Try
    End Sub


    Private Sub mod_Audio_PLAY_BEEP_X_3_NewThread()
        Try
            System.Console.Beep()
            ' The 200 ms sleeps keep the three beeps apart, so a triple beep lasts at least 400 ms
            ' plus the length of the beeps.
            System.Threading.Thread.Sleep(200)
            System.Console.Beep()
            System.Threading.Thread.Sleep(200)
            System.Console.Beep()
        Catch ex As Exception
            mod_log_ErrorFileWrite("30056002001" + vbNewLine + ex.ToString)
        End Try
    End Sub

End Module
