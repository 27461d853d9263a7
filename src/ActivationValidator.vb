Partial Module ActivationValidator
    Public Sub ValidateActivationCode(ByRef inputCode As String)
        ' Validate the entered key against the code derived from the serial

        Dim i As Integer
        Dim cdbfr As Double
        Dim wk1 As Double
        Dim lCDKey(8) As Integer
        Dim lKeyCode(8) As Integer
        Dim lNewKey As String

        Dim asCode As String = inputCode

        ' NOTE : cdbfr gets the numeric value produced from
        '        the alphaumeric characters.  We need to make
        '        sure cdbfr is a float and DO NOT get
        '        numeric overflow or precission loss. If cdbfr
        '        gets to big, pick a smaller number for the
        '        value multiplied against cd_code. This
        '        value must also be floating point or a
        '        very large integer.
        If Len(asCode) <> 8 Then
            ' Any entry that is not exactly 8 characters is replaced by eight zeros. The
            ' derivation and comparison still run on that value.
            asCode = "00000000"
        End If
#If DEBUG Then
        Debug.Print("CDKey=[" & asCode & "]")
#End If
        Dim lCodeValue As Integer
        Select Case AppSettings.SelectType
            Case 0, 1, 2, 4 ' AutoCAD, MDT, ADT, ACAD (3.1)
                cdbfr = 756489.0#
                ' Val reads only the leading digits, so "12AB3456" gives 12. Eight digits always
                ' fit in an Integer.
                lCodeValue = CInt(Val(asCode))
#If DEBUG Then
                System.Diagnostics.Debug.Print("CDKey(0)=[" & lCodeValue & "]")
#End If

            Case 3 ' Inventor
                cdbfr = 111756489.0#
                ' This is the sum of eight character codes, at most 2040. For "00000000" it is 8 *
                ' 48 = 384.
                lCodeValue = Asc(Mid(asCode, 1, 1)) + _
                             Asc(Mid(asCode, 2, 1)) + _
                             Asc(Mid(asCode, 3, 1)) + _
                             Asc(Mid(asCode, 4, 1)) + _
                             (Asc(Mid(asCode, 5, 1)) + _
                             Asc(Mid(asCode, 6, 1)) + _
                             Asc(Mid(asCode, 7, 1)) + _
                             Asc(Mid(asCode, 8, 1)))

#If DEBUG Then
                Debug.Print("CDKey(0)=[" & lCodeValue & "]")
#End If
        End Select

        ' NOTE : What we are doing is multiplying the numeric CDkey value
        ' (that we calculated from the alphamumeric value entered by the user)
        ' by the constant (from above). We will then manipulate the
        ' numbers in the variable into pairs of numbers. Each pair
        ' of numbers will be replaced by a corresponding base36 character.
        ' We add a constant to the numeric value during the convertion.
        '
        ' Take the product of the alphanumeric value entered by the user
        ' and the constant and assign it to dbfr.
        '
        wk1 = lCodeValue * cdbfr
#If DEBUG Then
        Debug.Print("cdpre=[" & wk1 & "]")
#End If

        ' For example, 384 * 111756489 gives "42914491776", and Right(…, 7) keeps "4491776". For
        ' any other zh, cdbfr and lCodeValue stay 0, so this gives "0".
        lNewKey = CStr(wk1)
#If DEBUG Then
        Debug.Print("as1=[" & lNewKey & "]")
#End If

        ' NOTE : 11183809 results in 1.1183809E+07 which
        '        makes swapping character pairs hard and our
        '        simplified method will just fall down. We need
        '        to extract a character string from the tail
        '        end of the value in dbfr and not include the "E+07".
        '
        lNewKey = Right(lNewKey, 7)
        ' The "A" pads the string to 8 characters. Val("A") is 0, so lKeyCode(8) is always 48.
        lNewKey = lNewKey & "A"
#If DEBUG Then
        Debug.Print("kcode=[" & (lNewKey) & "]")
#End If

        ' NOTE : 2 - Convert our digit string into numeric values
        For i = 1 To 8
            ' Each digit becomes its character code, 48–57. Non-digits such as "E", "+" or "." and
            ' missing positions all become 48.
            lKeyCode(i) = CInt(Val(Mid(lNewKey, i, 1)) + 48.0#)
#If DEBUG Then
            Debug.Print("lCDKey(" & i & ")=[" & lKeyCode(i))
#End If
        Next i

        ' Mod binds after the multiplication, so each value is 0–60. The largest product, 57*57*10
        ' = 32490, fits an Integer.
        lCDKey(1) = lKeyCode(1) * lKeyCode(8) * 10 Mod 61
        lCDKey(2) = lKeyCode(2) * lKeyCode(7) * 10 Mod 61
        lCDKey(3) = lKeyCode(3) * lKeyCode(6) * 10 Mod 61
        lCDKey(4) = lKeyCode(4) * lKeyCode(5) * 10 Mod 61
        lCDKey(5) = lKeyCode(5) * lKeyCode(6) * 10 Mod 61
        lCDKey(6) = lKeyCode(6) * lKeyCode(7) * 10 Mod 61
        lCDKey(7) = lKeyCode(7) * lKeyCode(8) * 10 Mod 61

        ' convert our numeric values into alphanumeric values
        For i = 1 To 7
#If DEBUG Then
            Debug.Print("lCDKey(" & i & ")=[" & lCDKey(i).ToString)
#End If
            Select Case lCDKey(i)
                Case 0 To 9 ' 48-57 0-9
                    lCDKey(i) = lCDKey(i) + 48

                Case 10 To 35 ' 65-90 A-Z
                    ' 10 maps to "A" (65). Values 36–60 map to "A"–"Y".
                    lCDKey(i) = lCDKey(i) + 97 - 10 - 32

                Case 36 To 61 ' 65-90 A-Z
                    lCDKey(i) = lCDKey(i) + 65 - 36

            End Select
        Next i
        awi = asCode & "A"

        ' add our characters onto the end of the Activation Code
        For i = 1 To 7
            awi = awi & Chr(lCDKey(i))
        Next i

        ' check code to make sure it is correct before storing, otherwise,
        ' throw an error message and spit back out to user
        ' Must check it before setting it into the Key!
        '
        If awi = awk.Value & awl.Value & awm.Value & awn.Value Then
            awj = False ' must BE false
            My.Forms.MainForm.lblActivation.Text = "Functions Enabled. Key = " & awk.Value & _
                                     "-" & awl.Value & _
                                     "-" & awm.Value & _
                                     "-" & awn.Value
            aws()
        Else
            awk.Value = String.Empty
            awl.Value = String.Empty
            awm.Value = String.Empty
            awn.Value = String.Empty
            awj = True
            My.Forms.ControlCalbeRix.Show()
            My.Forms.ControlCalbeRix.Activate()
        End If
    End Sub

End Module
