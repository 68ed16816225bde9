''' <summary>
''' Holds no members here; Master opens it modally when the player touches the enemy.
''' </summary>
Public Class Enemy1_death

End Class
