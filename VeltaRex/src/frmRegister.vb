''' <summary>
''' Lets the user register a licence. The OK handler builds a new sevLock, fills its user data from
''' the text boxes and checks the entered key with it. A valid key is added to the user data and
''' saved, and the form closes; otherwise the stored user data is read back and the form stays open.
''' The focus handlers share lblInfo and Text2 to show a hint for the focused field.
''' </summary>
Public Class frmRegister
    ''' <summary>
    ''' Set on every OK click; oLock exposes the instance built by the last click.
    ''' </summary>
    Private _lock As sevSoft.sevLock


    Public Property oLock() As sevSoft.sevLock
        Get
            Return _lock
        End Get
        Set(value As sevSoft.sevLock)
            _lock = value
        End Set
    End Property
    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click

        ' A fresh lock on each click, so values from an earlier attempt do not carry over.
        Me.oLock = New sevSoft.sevLock("<SEVLOCK_APP_KEY>")
        Me.oLock.UserDataLen = sevSoft.sevLock.sevLockUserData.dbUserr_ID
        Me.oLock.UserData(sevSoft.sevLock.sevLockUserData.dbUserr_Name) = txtUserName.Text
        Me.oLock.UserData(sevSoft.sevLock.sevLockUserData.dbUserr_Company) = txtUserCompany.Text
        Me.oLock.UserData(sevSoft.sevLock.sevLockUserData.dbUserr_Company) = ""
        Me.oLock.UserData(sevSoft.sevLock.sevLockUserData.dbUserr_Address) = ""
        Me.oLock.UserData(sevSoft.sevLock.sevLockUserData.dbUserr_Postalcode) = txtUserPostalcode.Text
        Me.oLock.UserData(sevSoft.sevLock.sevLockUserData.dbUserr_City) = txtUserCity.Text

        If Me.oLock.IsValidKey(Me.txtUserKey.Text) Then
            ' The key enters the user data only after IsValidKey passes, so SaveUserData never
            ' stores a rejected key.
            Me.oLock.UserData(sevSoft.sevLock.sevLockUserData.dbUserr_SN) = Me.txtUserKey.Text

            Me.oLock.SaveUserData()
            MsgBox(MSprache.GetLingu("herzlichen"), MsgBoxStyle.Information)
            Me.Close()
        Else
            ' On a rejected key the lock reloads its saved user data over the values set above,
            ' and the dialog stays open for another try.
            Me.oLock.ReadUserData()
            MsgBox(MSprache.GetLingu("sorry"), MsgBoxStyle.Critical)
        End If
    End Sub

    Private Sub txtUserKey_GotFocus(sender As Object, e As EventArgs) Handles txtUserKey.GotFocus
        lblInfo.Text = MSprache.GetLingu("lizenzein")
        Text2.Visible = True
    End Sub

    ''' <summary>
    ''' Optional fields clear and hide Text2; required-field handlers show it again but leave its
    ''' text unchanged.
    ''' </summary>
    Private Sub txtUserAddress_GotFocus(sender As Object, e As EventArgs) Handles txtUserAddress.GotFocus
        lblInfo.Text = MSprache.GetLingu("eingabeoptional")
        Text2.Text = ""
        Text2.Visible = False
    End Sub

    Private Sub txtUserCity_GotFocus(sender As Object, e As EventArgs) Handles txtUserCity.GotFocus
        lblInfo.Text = MSprache.GetLingu("gibort")
        Text2.Visible = True
    End Sub

    Private Sub txtUserCompany_GotFocus(sender As Object, e As EventArgs) Handles txtUserCompany.GotFocus
        lblInfo.Text = MSprache.GetLingu("eingabeoptional")
        Text2.Text = ""
        Text2.Visible = False
    End Sub

    Private Sub txtUserName_GotFocus(sender As Object, e As EventArgs) Handles txtUserName.GotFocus
        lblInfo.Text = MSprache.GetLingu("nameein")
        Text2.Visible = True
    End Sub

    Private Sub txtUserPostalcode_GotFocus(sender As Object, e As EventArgs) Handles txtUserPostalcode.GotFocus
        lblInfo.Text = "Tragen Sie hier Ihre 'PLZ' ein:"
        Text2.Visible = True
    End Sub

    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Text2 keeps whatever visibility the previously focused field gave it.
    ''' </summary>
    Private Sub TxtID_GotFocus(sender As Object, e As EventArgs) Handles TxtID.GotFocus
        lblInfo.Text = "Tragen Sie hier Ihren ID-Code ein:"
    End Sub

    Private Sub txtUserCity_TextChanged(sender As Object, e As EventArgs) Handles txtUserCity.TextChanged

    End Sub

    Private Sub frmRegister_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
