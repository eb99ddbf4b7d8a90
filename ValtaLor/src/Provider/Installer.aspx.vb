' Declares the controls of an installer page: a license agreement check, database server and login
' inputs, database selection, script option checkboxes, a finish panel, and Previous and Next
' buttons.
Namespace Provider
    Public Class Installer
        Inherits System.Web.UI.Page

#Region "Web 窗体设计器生成的代码"

        Protected WithEvents chkIAgree As System.Web.UI.WebControls.CheckBox
        Protected WithEvents db_Greate As System.Web.UI.WebControls.RadioButtonList
        Protected WithEvents Previous As System.Web.UI.WebControls.Button
        Protected WithEvents NextB As System.Web.UI.WebControls.Button

        ''' <summary>
        ''' These info fields are declared without New, so they stay Nothing until assigned.
        ''' </summary>
        Protected Friend InfoSys As Model.SysInfo
        Protected Friend InfoUser As Model.UserInfo
        Protected Friend InfoBook As Model.BookInfo
        Protected Friend InfoEssay As Model.EssayInfo
        Protected Friend InfoUrl As Model.UrlInfo

        ''' <summary>
        ''' License and Tests are panels, and RunText is a label inside the test step.
        ''' </summary>
        Protected License As System.Web.UI.WebControls.Panel
        Protected Tests As System.Web.UI.WebControls.Panel
        Protected RunText As System.Web.UI.WebControls.Label

        ''' <summary>
        ''' The connection step collects server, login and password, shows connection errors in
        ''' ErrConnectDb, and offers db_Connect choices.
        ''' </summary>
        Protected ConnectToDb As System.Web.UI.WebControls.Panel
        Protected ErrConnectDb As System.Web.UI.WebControls.Label
        Protected db_server As System.Web.UI.WebControls.TextBox
        Protected db_login As System.Web.UI.WebControls.TextBox
        Protected db_password As System.Web.UI.WebControls.TextBox
        Protected db_Connect As System.Web.UI.WebControls.RadioButtonList

        ''' <summary>
        ''' The selection step offers a list of existing databases or a new name.
        ''' </summary>
        Protected SelectDb As System.Web.UI.WebControls.Panel
        Protected db_name_list As System.Web.UI.WebControls.DropDownList
        Protected db_newname As System.Web.UI.WebControls.TextBox

        ''' <summary>
        ''' Four checkboxes choose whether tables, procedures, data and views are scripted.
        ''' </summary>
        Protected ScriptOptions As System.Web.UI.WebControls.Panel
        Protected chkScriptTable As System.Web.UI.WebControls.CheckBox
        Protected chkScriptProsc As System.Web.UI.WebControls.CheckBox
        Protected chkCreateData As System.Web.UI.WebControls.CheckBox
        Protected chkCreateView As System.Web.UI.WebControls.CheckBox

        Protected Overs As System.Web.UI.WebControls.Panel

        ''' <summary>
        ''' A hidden input carried between postbacks.
        ''' </summary>
        Protected EditSave As System.Web.UI.HtmlControls.HtmlInputHidden
#End Region


    End Class

End Namespace
