' Holds form-level state shared by the other parts of frm_MAIN: status flags, a TCP client list,
' blink counters, Android table area size and print widths.
Imports System.Threading
Imports System.Net.Sockets
Partial Public Class frm_MAIN

    Dim Flag_Is_AutoRegistration_Active As Boolean = False

    Public isServerActive As Boolean = False


    Dim FulltcpClientArray As New ArrayList

    
    Dim var_blink_counter As Integer = 0
    Dim var_blink_color_index As Integer = 1


    Dim Android_tableArea_WIDTH As Integer = 100
    Dim Android_tableArea_HEIGTH As Integer = 100


    ''' <summary>
    ''' Widths add up to the full line: 16 + 16 = 32, and 11 + 10 + 11 = 32.
    ''' </summary>
    Dim AndroidPrint_Length_FULL_LINE As String = 32
    Dim AndroidPrint_Length_LEFT As String = 16
    Dim AndroidPrint_Length_RIGHT As String = 16
    Dim AndroidPrint_Length_COL_1 As String = 11
    Dim AndroidPrint_Length_COL_2 As String = 10
    Dim AndroidPrint_Length_COL_3 As String = 11


End Class
