''' <summary>
''' Chooses a range rule: at least zero, min/max bounds with each end open or closed, or none.
''' </summary>
Public Enum mleibieType
    大于等于0 = 0
    大于min且小于max = 1
    大于min且小于或等于max = 2
    大于或等于min且小于max = 3
    大于或等于min且小于或等于max = 4
    无 = 5
End Enum
