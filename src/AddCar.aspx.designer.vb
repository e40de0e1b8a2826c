Partial Public Class AddCar

    '''<summary>
    '''Label1 control.
    '''</summary>
    Protected WithEvents Label1 As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''txtCarModel control.
    '''</summary>
    Protected WithEvents txtCarModel As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''Label2 control.
    '''</summary>
    Protected WithEvents Label2 As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''txtType control.
    '''</summary>
    Protected WithEvents txtType As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''Label3 control.
    '''</summary>
    Protected WithEvents Label3 As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''txtColour control.
    '''</summary>
    Protected WithEvents txtColour As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''Label4 control.
    '''</summary>
    Protected WithEvents Label4 As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''txtYear control.
    '''</summary>
    Protected WithEvents txtYear As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''Label5 control.
    '''</summary>
    Protected WithEvents Label5 As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''dropdownFuel control.
    '''</summary>
    Protected WithEvents dropdownFuel As Global.System.Web.UI.WebControls.DropDownList

    '''<summary>
    '''Label6 control.
    '''</summary>
    Protected WithEvents Label6 As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''txtEngine control.
    '''</summary>
    Protected WithEvents txtEngine As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''Label7 control.
    '''</summary>
    Protected WithEvents Label7 As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''rbTransmission control.
    '''</summary>
    Protected WithEvents rbTransmission As Global.System.Web.UI.WebControls.RadioButtonList

    '''<summary>
    '''Label8 control.
    '''</summary>
    Protected WithEvents Label8 As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''txtWheelSize control.
    '''</summary>
    Protected WithEvents txtWheelSize As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''chkBoxBluetooth control.
    '''</summary>
    Protected WithEvents chkBoxBluetooth As Global.System.Web.UI.WebControls.CheckBox

    '''<summary>
    '''chkBoxNavigation control.
    '''</summary>
    Protected WithEvents chkBoxNavigation As Global.System.Web.UI.WebControls.CheckBox

    '''<summary>
    '''chkBoxSecurity control.
    '''</summary>
    Protected WithEvents chkBoxSecurity As Global.System.Web.UI.WebControls.CheckBox

    '''<summary>
    '''chkBoxSunroof control.
    '''</summary>
    Protected WithEvents chkBoxSunroof As Global.System.Web.UI.WebControls.CheckBox

    '''<summary>
    '''txtImage control.
    '''</summary>
    Protected WithEvents txtImage As Global.System.Web.UI.WebControls.FileUpload

    '''<summary>
    '''btnAddCar control.
    '''</summary>
    Protected WithEvents btnAddCar As Global.System.Web.UI.WebControls.Button
End Class
