Partial Class frmMilkPurchase
    Inherits System.Windows.Forms.Form

End Class
