''' <summary>
''' New-user entry opened by MDIParent1 with fg_newUser set: the user form of FormUserManagement,
''' which opens on an empty new user and keeps the same rights and password check on Save.
''' </summary>
Public Class Form_User
    Inherits FormUserManagement
End Class
