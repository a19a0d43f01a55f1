Option Strict On
Option Explicit On 

Partial Public Class Body

    '''<summary>
    '''butNextPage control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents butNextPage As System.Web.UI.WebControls.Button

End Class
