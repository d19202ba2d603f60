Option Strict On
Option Explicit On

Partial Public Class ucFooter

    '''<summary>
    '''hlAppTitle control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents hlAppTitle As Global.System.Web.UI.WebControls.HyperLink

    '''<summary>
    '''hlCompany control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents hlCompany As Global.System.Web.UI.WebControls.HyperLink
End Class
