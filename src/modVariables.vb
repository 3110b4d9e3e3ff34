''' <summary>
''' Shared session state: login flag, user identity, user level and company name.
''' </summary>
Public Module modVariables
	Public isLoggedIn As Boolean = False
	Public userid as Integer
	Public userlevel as Integer
	Public userfullname As String
    Public compName As String
End Module
