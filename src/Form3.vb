'How to Play: the rules of the game as this program plays them.
Public Class Form3

End Class
