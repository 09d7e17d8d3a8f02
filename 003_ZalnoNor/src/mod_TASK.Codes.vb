' =====================================================================================================
' mod_TASK: the error codes its handlers write to the error log (mod_log_ErrorFileWrite) by name; the
' other modules write the same kind of code as a literal ("450700701" and so on), so each name holds
' its own number.
' =====================================================================================================
Partial Public Module mod_TASK

    Private Const CODE_EXCEPTION_450700700 As String = "450700700"
    Private Const CODE_EXCEPTION_450700702 As String = "450700702"
    Private Const CODE_EXCEPTION_450700703 As String = "450700703"

End Module
