Option Strict On
Option Explicit On


Partial Public Class SEARCH

    '''<summary>
    '''SAKE コントロール。
    '''</summary>
    Protected WithEvents SAKE As Global.System.Web.UI.WebControls.RadioButtonList

    '''<summary>
    '''SIZE コントロール。
    '''</summary>
    Protected WithEvents SIZE As Global.System.Web.UI.WebControls.RadioButtonList

    '''<summary>
    '''KAKAKU コントロール。
    '''</summary>
    Protected WithEvents KAKAKU As Global.System.Web.UI.WebControls.RadioButtonList

    '''<summary>
    '''AMA コントロール。
    '''</summary>
    Protected WithEvents AMA As Global.System.Web.UI.WebControls.RadioButtonList

    '''<summary>
    '''NOMI コントロール。
    '''</summary>
    Protected WithEvents NOMI As Global.System.Web.UI.WebControls.RadioButtonList

    '''<summary>
    '''NCNT コントロール。
    '''</summary>
    Protected WithEvents NCNT As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''ACNT コントロール。
    '''</summary>
    Protected WithEvents ACNT As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''SRBI コントロール。
    '''</summary>
    Protected WithEvents SRBI As Global.System.Web.UI.WebControls.Image

    '''<summary>
    '''SRB コントロール。
    '''</summary>
    Protected WithEvents SRB As Global.System.Web.UI.WebControls.ImageButton

    '''<summary>
    '''CLB コントロール。
    '''</summary>
    Protected WithEvents CLB As Global.System.Web.UI.WebControls.ImageButton
End Class
