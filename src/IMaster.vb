''' <summary>
''' The procedures every master window provides: validate, add, clear, delete, edit, fill its lists
''' and retrieve the chosen record.
''' </summary>
Public Interface IMaster
    Function wf_Isvalid() As Boolean
    Sub wp_Add()
    Sub wp_Clear()
    Sub wp_Delete()
    Sub wp_Edit()
    Sub wp_Fill()
    Sub wp_Retrieve()
End Interface
