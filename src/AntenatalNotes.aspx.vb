Imports System.Data.SqlClient
Imports System.Web.UI.WebControls
Imports System.Web.UI

Partial Class EMR_AntenatalNotes
    Inherits System.Web.UI.Page

#Region "New Pregnancy History"

#End Region

#Region "History"


#End Region

#Region "BUG-Fix"
    'Ticket Id : ANTTHRE-344
    'Just created as a workaround until Present Pregnancy is completely redesigned
    'End of Workaround

#End Region

End Class
