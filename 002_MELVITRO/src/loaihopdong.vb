''' <summary>
''' Values of thuephong.hinhthuc set by a booking: 7 is the contract price (chuoigia or
''' giatrihopdong), 0 leaves the mode to the price string (tp.auto).
''' </summary>
Public Enum loaihopdong
    theongay = 0
    theodem = 7
End Enum
