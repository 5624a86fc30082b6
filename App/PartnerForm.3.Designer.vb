Partial Class PartnerForm
    Inherits System.Windows.Forms.Form

End Class
