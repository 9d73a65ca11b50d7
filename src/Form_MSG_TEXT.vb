''' <summary>
''' Window whose text box LabelStatus_Click fills with the status message.
''' </summary>
Public Class Form_MSG_TEXT

End Class
