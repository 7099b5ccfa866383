Partial Class FrmInsertHokmBedehiKosorErfaghiEstesnaii
    Inherits System.Windows.Forms.Form

End Class
