Option Explicit On
Imports System.Threading

Public Class frm_Install_PROGRESS

  ''' <summary>
  ''' Starts True so the form can close before the worker runs. Load sets it False and
  ''' RunWorkerCompleted sets it True again, and FormClosing reads it to block closing in between.
  ''' </summary>
  Private FormCloseOK As Boolean = True
  ''' <summary>
  ''' Progress accumulator shared by every bw_main_Wait_With_Progress call and never reset, so its
  ''' counter keeps climbing from one install step to the next instead of restarting at each step.
  ''' </summary>
  Private oRes As New cls_progress
  Private Thread_MainWaitMiliSec As Integer = 200
  Private Thread_SubWaitMiliSec As Integer = 30

  Public Var_ErrorDescription As String = ""
  Public CurObj As cls_registry
  Public Var_Enum_Instalation As Enum_Installation_type

  ''' <summary>
  ''' Callers must set CurObj before the form loads, because both work routines read its registry
  ''' path and key.
  ''' </summary>
  Public Sub New(in_Instalation_Enum As Enum_Installation_type)
    Try
      InitializeComponent()
      Me.ProgressBar_Main.Value = 0
      Me.Var_Enum_Instalation = in_Instalation_Enum

      ' There is no Case Else, so any other enum value keeps the designer's default headline and
      ' colours.
      Select Case Me.Var_Enum_Instalation
        Case Enum_Installation_type.INSTALACIJA
          Me.lbl_headline.Text = "INSTALACIJA BLUE POS PROGRAMA U TIJEKU"
          Me.lbl_headline.ForeColor = Color.SteelBlue
          Me.ProgressBar_Main.ForeColor = Color.SteelBlue

        Case Enum_Installation_type.AZURIRANJE
          Me.lbl_headline.Text = "AŽURIRANJE BLUE POS PROGRAMA U TIJEKU"
          Me.lbl_headline.ForeColor = Color.DarkGreen
          Me.ProgressBar_Main.ForeColor = Color.DarkGreen

        Case Enum_Installation_type.DEINSTALACIJA
          Me.lbl_headline.Text = "DEINSTALACIJA BLUE POS PROGRAMA U TIJEKU"
          Me.lbl_headline.ForeColor = Color.Maroon
          Me.ProgressBar_Main.ForeColor = Color.Maroon
      End Select

    Catch ex As Exception
      MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try
  End Sub

  Private Sub frm_Install_PROGRESS_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    Try
      Me.FormCloseOK = False
      ' Handles bw_main requires a WithEvents field, so assigning a new BackgroundWorker
      ' re-attaches the DoWork, ProgressChanged and RunWorkerCompleted handlers to the new
      ' instance.
      Me.bw_main = New System.ComponentModel.BackgroundWorker
      Me.bw_main.RunWorkerAsync()
    Catch ex As Exception
      MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try
  End Sub 'load

  Private Sub frm_Install_PROGRESS_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
    Try
      ' Cancels any close, including the user's, while the worker is still running.
      If Me.FormCloseOK = False Then
        e.Cancel = True
      End If
    Catch ex As Exception
      MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try
  End Sub 'close

  Private Sub bw_main_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bw_main.DoWork
    Try
      Thread.Sleep(Me.Thread_MainWaitMiliSec)
      ' This must be set before the first ReportProgress call, which throws
      ' InvalidOperationException if reporting is off.
      Me.bw_main.WorkerReportsProgress = True 'include progress in background worker

      Select Case Me.Var_Enum_Instalation
        Case Enum_Installation_type.INSTALACIJA
          Me.bw_main_DoWork_INSTALACIJA_AZURIRANJE()

        Case Enum_Installation_type.AZURIRANJE
          Me.bw_main_DoWork_INSTALACIJA_AZURIRANJE()

        Case Enum_Installation_type.DEINSTALACIJA
          Me.bw_main_DoWork_DEINSTALACIJA()

      End Select
      Thread.Sleep(Me.Thread_MainWaitMiliSec)

    Catch ex As Exception
      ' An exception from any step stops the remaining steps, and its message is kept here instead
      ' of being shown. RunWorkerCompleted still returns DialogResult.OK either way.
      Me.Var_ErrorDescription = ex.Message
    End Try 'do work
  End Sub

  Private Sub bw_main_DoWork_INSTALACIJA_AZURIRANJE()

    '***************************************************************************
    'MODULE TEST_REGISTRY PERMISSION
    '***************************************************************************
    mod_registry_TEST_ACCESS()


    '***************************************************************************
    'MODULE COPY SETUP PACKAGE FROM SETUP FOLDER TO REGISTRY OBJ. PATH 
    '***************************************************************************

    'file instalation path
    Dim File_InstalationZipFile As String = app_directory & "\" & str_ZalnoNor_Setup_FOLDER_NAME & "\" & str_ZalnoNor_Setup_PACKAGE_NAME

    'output shorcut path
    Dim str_Desktop_Folder_DestinationFolder As String = My.Computer.FileSystem.SpecialDirectories.Desktop


    ''' PROGRESS VISUAL
    Me.bw_main_Wait_With_Progress(20)


    'create folder if does not exists
    If Me.Var_Enum_Instalation = Enum_Installation_type.INSTALACIJA Then
      ' The folder is only created for a fresh install; an update expects it to exist already.
      If Not System.IO.Directory.Exists(Me.CurObj.v_Registry_Program_PATH) Then
        System.IO.Directory.CreateDirectory(Me.CurObj.v_Registry_Program_PATH)
      End If
    End If


    ''' PROGRESS VISUAL
    Me.bw_main_Wait_With_Progress(20)


    'set folder rights
    User_Rights_GRANT_FULL_CONTROL_EVERYONE(Me.CurObj.v_Registry_Program_PATH)


    ''' PROGRESS VISUAL
    Me.bw_main_Wait_With_Progress(20)


    'set folder rights
    User_Rights_GRANT_FULL_CONTROL_CURRENT_USER(Me.CurObj.v_Registry_Program_PATH)


    ''' PROGRESS VISUAL
    Me.bw_main_Wait_With_Progress(20)

    'extract zip file to folder
    SharpZipLib_DECOMPRESS_ZIP_FILE(File_InstalationZipFile, Me.CurObj.v_Registry_Program_PATH, Nothing)

    ''' PROGRESS VISUAL
    Me.bw_main_Wait_With_Progress(20)


    'Create shorcut on desktop folder
    mod_Filesystem_Create_SHORCUT_ON_DESKTOP(System.IO.Path.Combine(Me.CurObj.v_Registry_Program_PATH, str_ZalnoNor_Setup_LAUNCHER_EXE), str_Desktop_Folder_DestinationFolder, str_ZalnoNor_Setup_SHORCUT_NAME)


    '***************************************************************************
    'MODULE  SAVE/UPDATE USER REGISTRY    *************************************************************************
    mod_registry_SubKeyMain_CREATE_OR_UPDATE(Me.CurObj.v_Registry_Program_KEY)

    ' These values are written under the key that the preceding SubKeyMain call created or
    ' updated.
    mod_registry_SubKey_CREATE_OR_UPDATE(Me.CurObj.v_Registry_Program_KEY, "Name", Me.CurObj.v_Registry_Program_NAME)

    mod_registry_SubKey_CREATE_OR_UPDATE(Me.CurObj.v_Registry_Program_KEY, "Path", Me.CurObj.v_Registry_Program_PATH)

  End Sub

  Private Sub bw_main_DoWork_DEINSTALACIJA()

    '***************************************************************************
    'MODULE TEST_REGISTRY PERMISSION
    '***************************************************************************
    mod_registry_TEST_ACCESS()

    ''' PROGRESS VISUAL
    Me.bw_main_Wait_With_Progress(25)


    '***************************************************************************
    'MODULE DELETE FOLDER ALL 
    '***************************************************************************

    Dim oFILTER As New cls_file_delete_filter
    ' Every folder name added here goes into the filter handed to
    ' mod_Filesystem_Delete_ALL_INSIDE_DIRECTORY.
    oFILTER.Exclude_Folders.Add("cert") 'data from remote
    oFILTER.Exclude_Folders.Add("cnfg") 'data from remote
    oFILTER.Exclude_Folders.Add("ImgAct") 'data from remote
    oFILTER.Exclude_Folders.Add("lic") 'data from remote
    oFILTER.Exclude_Folders.Add("log") 'app logs
    oFILTER.Exclude_Folders.Add("fisk_log") 'app logs
    oFILTER.Exclude_Folders.Add("log_nar") 'app logs
    oFILTER.Exclude_Folders.Add("logsync") 'app logs
    oFILTER.Exclude_Folders.Add("tasks") 'app logs
    oFILTER.Exclude_Folders.Add("logext") 'app logs
    oFILTER.Exclude_Folders.Add("eracun_xml") 'app logs
    oFILTER.Exclude_Folders.Add("db_init") 'app logs
    oFILTER.Exclude_Folders.Add("custom") 'user data
    oFILTER.Exclude_Folders.Add("rem_users") 'user data

    ' If the program folder is missing, deletion is skipped and uninstall still goes on to remove
    ' the shortcut and the registry key.
    If System.IO.Directory.Exists(Me.CurObj.v_Registry_Program_PATH) Then
      mod_Filesystem_Delete_ALL_INSIDE_DIRECTORY(Me.CurObj.v_Registry_Program_PATH, oFILTER)
    End If

    ''' PROGRESS VISUAL
    Me.bw_main_Wait_With_Progress(25)


    '***************************************************************************
    'MODULE DELETE SHORCUT 
    '***************************************************************************

    'output shorcut path
    Dim str_Desktop_Folder_DestinationFolder As String = My.Computer.FileSystem.SpecialDirectories.Desktop
    ' Built from the same shortcut-name constant that the install path passes to
    ' mod_Filesystem_Create_SHORCUT_ON_DESKTOP, with ".lnk" appended.
    Dim obj_file_ShorcutPath As String = str_Desktop_Folder_DestinationFolder & "\" & str_ZalnoNor_Setup_SHORCUT_NAME & ".lnk"
    If System.IO.File.Exists(obj_file_ShorcutPath) Then System.IO.File.Delete(obj_file_ShorcutPath)

    ''' PROGRESS VISUAL
    Me.bw_main_Wait_With_Progress(25)


    '***************************************************************************
    'MODULE DELETE USER REGISTRY 
    '***************************************************************************
    mod_registry_SubKeyMain_DELETE_IF_EXISTS(Me.CurObj.v_Registry_Program_KEY)

    ''' PROGRESS VISUAL
    Me.bw_main_Wait_With_Progress(25)

  End Sub

  Private Sub bw_main_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles bw_main.ProgressChanged
    Try
      ' Each report carries its own cls_progress object, built from oRes, as UserState.
      Dim progressItem As cls_progress = CType((e.UserState), cls_progress)

      Dim new_main_value As Integer = 0
      If progressItem.Main_Counter_MAX <> 0 Then
        ' The "/" operator divides as floating point, and CType rounds the result. With MAX fixed
        ' at 100 by the wait loop, the value equals CURRENT; for example, 100*63/100 gives 63.
        new_main_value = CType((100 * progressItem.Main_Counter_CURRENT) / progressItem.Main_Counter_MAX, Integer)
        Me.ProgressBar_Main.Value = CType(new_main_value, Integer)
      Else
        ' A zero maximum would divide by zero, so the bar is reset instead.
        Me.ProgressBar_Main.Value = 0
      End If

    Catch ex As Exception
      MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try
  End Sub

  Private Sub bw_main_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bw_main.RunWorkerCompleted
    Try
      ' FormCloseOK must be True before DialogResult is set, because setting DialogResult closes
      ' the form and FormClosing would otherwise cancel that close.
      Me.FormCloseOK = True
      Me.DialogResult = System.Windows.Forms.DialogResult.OK
    Catch ex As Exception
      Me.FormCloseOK = True
      Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Try
  End Sub

  Private Sub bw_main_Wait_With_Progress(in_count As Integer)
    Try
      ' The loop bounds are inclusive, so each call adds in_count+1 to the counter. Install makes
      ' five calls of 20, giving 5×21=105, and uninstall makes four calls of 25, giving 4×26=104.
      ' Both are clamped to 100 at the end.
      For i As Integer = 0 To in_count
        oRes.Main_Counter_MAX = 100
        oRes.Main_Counter_CURRENT += 1
        If oRes.Main_Counter_CURRENT > 100 Then oRes.Main_Counter_CURRENT = 100
        ' Each report passes a new object built from oRes rather than oRes itself, since the
        ' worker keeps changing oRes while the UI thread handles earlier reports.
        Me.bw_main.ReportProgress(0, New cls_progress(oRes))
        ' The pause spaces the reports out so the bar visibly moves, adding roughly 21×30 ms of
        ' delay per install step.
        Thread.Sleep(Me.Thread_SubWaitMiliSec)
      Next i
    Catch ex As Exception
      MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try
  End Sub

End Class 'main
