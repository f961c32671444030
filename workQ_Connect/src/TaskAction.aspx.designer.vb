Option Strict On
Option Explicit On


Partial Public Class TaskAction

    '''<summary>
    '''lblTaskSubject control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents lblTaskSubject As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''lblTaskStatus control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents lblTaskStatus As Global.System.Web.UI.WebControls.Label
End Class
