Partial Class frm_jalvera_cyledit
    Inherits System.Windows.Forms.Form

End Class
