' Provides fixed message texts for message boxes. For example, clsDeliveryDestinationMaster shows
' SUCCESS_SAVED, ERROR_MESSAGE and ALREADY_EXIST.
Namespace InventorySystem
Public Class clsConstant

    Public Const SUCCESS_SAVED As String = "Successfully saved."
    Public Const SUCCESS_DELETED As String = "Successfully deleted."
    Public Const SUCCESS_UPDATED As String = "Successfully updated."
    Public Const ERROR_MESSAGE As String = "Something went wrong."
    Public Const SAVE_DATA_QUESTION As String = "Are you sure you want to save?"
    Public Const CANCEL_DATA_QUESTION As String = "Are you sure you want to cancel?"
    Public Const ALREADY_EXIST As String = "Already Exist."

End Class
End Namespace
