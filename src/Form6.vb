''' <summary>
''' Tiebreaker: the tied players copied here by List Top Winners, Add Player to Tiebreaker and a
''' double-click on a player, with their points and a tiebreak value that starts at 0.
''' </summary>
Public Class Form6

End Class
