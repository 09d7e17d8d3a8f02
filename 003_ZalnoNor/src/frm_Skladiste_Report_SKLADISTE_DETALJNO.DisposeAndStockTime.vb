<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frm_Skladiste_Report_SKLADISTE_DETALJNO : Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

  'Form overrides dispose to clean up the component list.
  <System.Diagnostics.DebuggerNonUserCode()>
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    ' Managed parts are released only on an explicit Dispose; on the finalizer path they may
    ' already be finalized and must not be touched.
    If disposing Then
      ' components stays Nothing when the designer placed nothing that needs a container.
      If Not (components Is Nothing) Then
        components.Dispose()
      End If
    End If
    ' The base call runs on both paths, so the window handle is released either way.
    MyBase.Dispose(disposing)
  End Sub

  'Required by the Windows Form Designer
  Private components As System.ComponentModel.IContainer

#End Region

  ''' <summary>
  ''' Declared without an initializer, so it holds the enum's zero value until assigned.
  ''' </summary>
  Public enum_StanjeSkladVrijeme As mod_CONSTANTS.Enum_SkladVrijeme

End Class
