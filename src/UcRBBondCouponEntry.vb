''' <summary>
''' The "Bond Coupon Entry" tab opened from the ribbon. No file of the program shows
''' what it lists or does, so it holds only its title.
''' </summary>
Public Class UcRBBondCouponEntry
End Class
