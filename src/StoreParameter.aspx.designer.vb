Option Strict On
Option Explicit On

Partial Public Class Store_StoreParameter

    '''<summary>
    '''Head1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents Head1 As Global.System.Web.UI.HtmlControls.HtmlHead

    '''<summary>
    '''scripmanager1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents scripmanager1 As Global.System.Web.UI.ScriptManager

    '''<summary>
    '''txtCrFromOne control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtCrFromOne As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtCrToOne control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtCrToOne As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtCrWeightageOne control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtCrWeightageOne As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtCrFromTwo control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtCrFromTwo As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtCrToTwo control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtCrToTwo As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtCrWeightageTwo control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtCrWeightageTwo As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtCrFromThree control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtCrFromThree As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtCrToThree control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtCrToThree As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtCrWeightageThree control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtCrWeightageThree As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtCrFromFour control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtCrFromFour As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtCrToFour control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtCrToFour As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtCrWeightageFour control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtCrWeightageFour As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtDvFromOne control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtDvFromOne As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtDvToOne control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtDvToOne As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtDvWeightageOne control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtDvWeightageOne As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtDvFromTwo control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtDvFromTwo As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtDvToTwo control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtDvToTwo As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtDvWeightageTwo control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtDvWeightageTwo As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtDvFromThree control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtDvFromThree As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtDvToThree control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtDvToThree As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtDvWeightageThree control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtDvWeightageThree As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtDvFromFour control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtDvFromFour As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtDvToFour control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtDvToFour As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtDvWeightageFour control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtDvWeightageFour As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtQAFromOne control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtQAFromOne As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtQAToOne control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtQAToOne As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtQAWeightageOne control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtQAWeightageOne As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtQAFromTwo control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtQAFromTwo As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtQAToTwo control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtQAToTwo As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtQAWeightageTwo control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtQAWeightageTwo As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtQAFromThree control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtQAFromThree As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtQAToThree control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtQAToThree As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtQAWeightageThree control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtQAWeightageThree As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtQAFromFour control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtQAFromFour As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtQAToFour control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtQAToFour As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtQAWeightageFour control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtQAWeightageFour As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtRKFromOne control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtRKFromOne As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtRKToOne control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtRKToOne As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtRKWeightageOne control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtRKWeightageOne As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtRKFromTwo control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtRKFromTwo As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtRKToTwo control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtRKToTwo As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtRKWeightageTwo control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtRKWeightageTwo As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtRKFromThree control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtRKFromThree As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtRKToThree control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtRKToThree As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtRKWeightageThree control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtRKWeightageThree As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtRKFromFour control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtRKFromFour As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtRKToFour control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtRKToFour As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtRKWeightageFour control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtRKWeightageFour As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''btSaveCommonParameters control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents btSaveCommonParameters As Global.System.Web.UI.WebControls.Button

    '''<summary>
    '''UpdParameter control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UpdParameter As Global.System.Web.UI.UpdatePanel

    '''<summary>
    '''hdntriggerbtnOrnot control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents hdntriggerbtnOrnot As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''form1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents form1 As Global.System.Web.UI.HtmlControls.HtmlForm

    '''<summary>
    '''Profile property.
    '''</summary>
    '''<remarks>
    '''Auto-generated property.
    '''</remarks>
    Protected ReadOnly Property Profile() As Global.System.Web.Profile.DefaultProfile
        Get
            Return CType(Me.Context.Profile, Global.System.Web.Profile.DefaultProfile)
        End Get
    End Property

    '''<summary>
    '''ApplicationInstance property.
    '''</summary>
    '''<remarks>
    '''Auto-generated property.
    '''</remarks>
    Protected ReadOnly Property ApplicationInstance() As Global.ASP.global_asax
        Get
            Return CType(Me.Context.ApplicationInstance, Global.ASP.global_asax)
        End Get
    End Property
End Class
