''' <summary>
''' One entry of Form1's player and team list: a player's name, or a team's name.
''' </summary>
Public Class ListOfPlayers
    Public name As String
    Public TeamsName As String
End Class
