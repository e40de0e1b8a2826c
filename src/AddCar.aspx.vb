Imports System.Data.OleDb
Imports System.Configuration

Partial Public Class AddCar
    Inherits System.Web.UI.Page

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub

    ''' <summary>
    ''' Saves the photo first, then inserts one Car row and returns to the list.
    ''' </summary>
    Protected Sub btnAddCar_Click(sender As Object, e As EventArgs) Handles btnAddCar.Click
        'declare variables for connection and command
        Dim con As OleDbConnection
        Dim cmd As OleDbCommand
        Dim sql As String

        'unique file name for image
        ' A new GUID per request keeps uploads from overwriting each other; the extension is .jpg
        ' whatever the uploaded file's type.
        Dim imageFilename As String = Guid.NewGuid().ToString + ".jpg"

        'Saving image to file
        If txtImage.HasFile Then
            ' MapPath resolves Images relative to this page's folder.
            Dim imagePath As String = Request.MapPath("Images") + "/" + imageFilename
            txtImage.SaveAs(imagePath)
        End If

        'initialise connection to database
        con = New OleDbConnection(ConfigurationManager.ConnectionStrings("ConnectionString").ConnectionString)

        'sql statement
        sql = "INSERT INTO Car (CarModel,CarType,CarColour,CarFuel,CarYear,CarEngine,CarTransmission,CarWheelSize,CarBluetooth,CarNavigation,CarSecurity,CarSunroof,Picture) VALUES (@f1,@f2,@f3,@f4,@f5,@f6,@f7,@f8,@f9,@f10,@f11,@f12,@f13)"

        'Link sql and connection to the command
        cmd = New OleDbCommand(sql, con)

        'Insert form data into the command
        ' OLE DB ignores parameter names and binds by position, so these calls must stay in the
        ' same order as the VALUES list.
        cmd.Parameters.AddWithValue("@f1", txtCarModel.Text)
        cmd.Parameters.AddWithValue("@f2", txtType.Text)
        cmd.Parameters.AddWithValue("@f3", txtColour.Text)
        cmd.Parameters.AddWithValue("@f4", dropdownFuel.SelectedValue)
        cmd.Parameters.AddWithValue("@f5", txtYear.Text)
        cmd.Parameters.AddWithValue("@f6", txtEngine.Text)
        cmd.Parameters.AddWithValue("@f7", rbTransmission.SelectedValue)
        cmd.Parameters.AddWithValue("@f8", txtWheelSize.Text)
        cmd.Parameters.AddWithValue("@f9", chkBoxBluetooth.Checked)
        cmd.Parameters.AddWithValue("@f10", chkBoxNavigation.Checked)
        cmd.Parameters.AddWithValue("@f11", chkBoxSecurity.Checked)
        cmd.Parameters.AddWithValue("@f12", chkBoxSunroof.Checked)
        ' Left empty when no file was uploaded.
        cmd.Parameters.AddWithValue("@f13", If(txtImage.HasFile, "Images/" + imageFilename, DBNull.Value))

        'Open connection & execute 
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try

        'redirect to the car list
        Response.Redirect("list.aspx")
    End Sub
End Class
