''' <summary>
''' The signed-in Google profile GoogleUtli keeps: ClsGoogle's profile (Id, Name, Picture, Email)
''' with the credential and the id of the program's calendar.
''' </summary>
Public Class GoogleProfileData
    Inherits ClsGoogle.GoogleProfile
    Public Property My_UserCredential() As Google.Apis.Auth.OAuth2.UserCredential
    Public Property My_CalendarID() As String
End Class
