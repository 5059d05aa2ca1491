''' <summary>
''' Form class with no members defined here; it adds nothing to Form.
''' </summary>
Public Class frmAbout
    Inherits System.Windows.Forms.Form

End Class
