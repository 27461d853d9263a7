''' <summary>Activation form: shows the device serial and takes the four parts of the key.</summary>
Friend Class ControlCalbeRix
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The serial shown here is what cmd_Activate_Click hands to ValidateActivationCode; it is
    ''' read-only, so the key is always checked against the serial the form was given.
    ''' </summary>
    Public WithEvents txt_Status As New TextBox With {.Location = New Point(8, 8), .Width = 232, .ReadOnly = True}
    ''' <summary>
    ''' Each box takes at most four characters, the length of the FixedLengthString part that its
    ''' text is copied into.
    ''' </summary>
    Public WithEvents txt_Key1 As New TextBox With {.Location = New Point(8, 40), .Width = 52, .MaxLength = 4}
    Public WithEvents txt_Key2 As New TextBox With {.Location = New Point(68, 40), .Width = 52, .MaxLength = 4}
    Public WithEvents txt_Key3 As New TextBox With {.Location = New Point(128, 40), .Width = 52, .MaxLength = 4}
    Public WithEvents txt_Key4 As New TextBox With {.Location = New Point(188, 40), .Width = 52, .MaxLength = 4}
    Public WithEvents cmd_Activate As New Button With {.Location = New Point(8, 72), .Width = 232, .Text = "Activate"}

    Public Sub New()
        ClientSize = New Size(248, 104)
        FormBorderStyle = FormBorderStyle.FixedToolWindow
        Controls.AddRange(New Control() {txt_Status, txt_Key1, txt_Key2, txt_Key3, txt_Key4, cmd_Activate})
    End Sub

    Private Sub cmd_Activate_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmd_Activate.Click
        ' The parts are copied in first because ValidateActivationCode reads awk to awn, not the
        ' boxes; FixedLengthString pads a short entry with spaces and cuts a long one to four.
        ActivationValidator.awk.Value = txt_Key1.Text
        ActivationValidator.awl.Value = txt_Key2.Text
        ActivationValidator.awm.Value = txt_Key3.Text
        ActivationValidator.awn.Value = txt_Key4.Text
        ' Trim on the read-back strips that padding, so a cleared part leaves an empty box, as the
        ' activation test checks.
        ActivationValidator.ValidateActivationCode(txt_Status.Text)
        ' A refused key has cleared the parts; the boxes show what is left.
        txt_Key1.Text = Trim(ActivationValidator.awk.Value)
        txt_Key2.Text = Trim(ActivationValidator.awl.Value)
        txt_Key3.Text = Trim(ActivationValidator.awm.Value)
        txt_Key4.Text = Trim(ActivationValidator.awn.Value)
    End Sub

End Class
