Module GlobalVariables
    Public score As Integer
    ''' <summary>
    ''' GameOver reads this on load: 1 crash, 2 apples, 3 chickens.
    ''' </summary>
    Public cause As Integer 'Used to represent the cause of Game Over.
    Public active As Boolean = False
End Module
