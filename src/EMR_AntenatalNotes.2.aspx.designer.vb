Partial Public Class EMR_AntenatalNotes
    Inherits System.Web.UI.Page

End Class
