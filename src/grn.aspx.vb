Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports DatamateFx40.Mediware.CAS.Core
Imports DatamateFx40.Mediware.CAS.Domain

Partial Class PharmacyStore_GRN
    Inherits System.Web.UI.Page

End Class
