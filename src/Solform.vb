' Converts a number between bases 2, 8, 10 and 16 on a form and lists each step of the working in
' solbox. cal reads the two base choices and the input from numbox, then calls a Sub that turns
' the input into decimal, a Sub that turns decimal into the target base, or both in that order.
' The first Sub leaves its decimal answer in the shared field middle, and the second reads it from
' there. Whatever the last step stores in middle is the answer copcon copies, while copsol_con
' copies every solbox line. An error in cal's working empties solbox and middle and shows a
' message.
Imports Microsoft.VisualBasic
Imports System

Public Class Solform
    ''' <summary>
    ''' Loop counter shared by BinToDec1 and OctToDec1; it counts digits from the right, starting at
    ''' 1.
    ''' </summary>
    Dim BitCount As Short
    ''' <summary>
    ''' Last answer as text: decimal digits after a to-decimal Sub, target-base digits after a
    ''' from-decimal Sub, or the raw input when both bases match. It carries the value from the
    ''' first Sub to the second, and cal clears it on error.
    ''' </summary>
    Dim middle As String = ""
    ''' <summary>
    ''' Input of the last decimal-to-other Sub as an Integer, used for the final Convert.ToString
    ''' answer after the step loop has run result down to zero.
    ''' </summary>
    Dim dec As Integer
    ''' <summary>
    ''' Digit text shown for each remainder in dectohex.
    ''' </summary>
    Dim hexdigit As String



    '/////////////////////////////// BINARY -> DECIMAL ///////////////////////////////
    Function BinToDec1(ByRef Binary As String) As Integer
        ' Summed as Long, but the Integer return converts it, so a value above Integer.MaxValue
        ' (32 or more significant binary digits) raises OverflowException, which cal catches.
        Dim Result As Long
        Dim StrLen As Short
        StrLen = Len(Binary)
        ' Only the digits 0 and 1 are binary; any other character is an error.
        If Binary Like "*[!01]*" Then Throw New FormatException()
        ' An empty string skips the loop and yields 0.
        For BitCount = 1 To StrLen
            ' BitCount 1 is the rightmost digit, with weight 2^0. Example: "101" = 1*1 + 0*2 + 1*4
            ' = 5.
            Result = Result + (CDbl(Mid(Binary, Len(Binary) - BitCount + 1, 1)) * 2 ^ (BitCount - 1))
        Next BitCount
        BinToDec1 = Result
    End Function
    '/////////////////////////////// BINARY -> DECIMAL ///////////////////////////////

    '/////////////////////////////// OCTAL -> DECIMAL ///////////////////////////////
    Function OctToDec1(ByRef Octal As String) As Integer
        Dim Result As Long
        Dim StrLen As Short
        StrLen = Len(Octal)
        ' Rejects any character outside 0-7 before the loop, so CDbl only ever sees an octal
        ' digit.
        If Octal Like "*[!0-7]*" Then Throw New FormatException()
        For BitCount = 1 To StrLen
            ' Same right-to-left weighting as BinToDec1 with powers of 8. Example: "17" = 7*1 +
            ' 1*8 = 15.
            Result = Result + (CDbl(Mid(Octal, Len(Octal) - BitCount + 1, 1)) * 8 ^ (BitCount - 1))
        Next BitCount
        OctToDec1 = Result
    End Function
    '/////////////////////////////// OCTAL -> DECIMAL ///////////////////////////////

    Sub bintodec(ByVal number As String)

        ' Lists the positional expansion of a binary string, leftmost digit first with the highest
        ' power, then the total from BinToDec1, which it also stores in middle for a following
        ' dectooct or dectohex.
        Dim position As Integer
        Dim power As Integer
        Dim sum As String
        sum = ""
        solbox.Items.Add("Base2" & "  to  " & "Base10" & " >>>")

        solbox.Items.Add("")

        For position = 0 To number.Length - 1
            ' The leftmost digit gets power Length-1. Example: "101" lists 1 x (2^2) = 4, 0 x
            ' (2^1) = 0, 1 x (2^0) = 1, then "4 + 0 + 1 = 5".
            power = number.Length - 1 - position
            ' These lines are added before any digit check; an invalid digit only fails in
            ' BinToDec1 below, and cal then clears the list.
            solbox.Items.Add("( " & number(position) & " x (2^" & power & ") ) " & "=" & " " & Val(number(position)) * 2 ^ power)
            ' The first term starts the sum text without a leading plus sign.
            If sum = "" Then
                sum = Val(number(position)) * 2 ^ power
            Else
                sum = sum & " + " & Val(number(position)) * 2 ^ power
            End If

        Next position
        solbox.Items.Add("")
        solbox.Items.Add(sum & " = " & BinToDec1(number))
        solbox.Items.Add("-----------------------------------------")
        solbox.Items.Add("")
        ' The Integer total is stored as decimal text, which dectooct and dectohex read back with
        ' CInt.
        middle = BinToDec1(number)


    End Sub

    Sub octtodec(ByVal number As String)

        ' Same layout as bintodec with base 8 and OctToDec1 for the total. Example: "17" lists 1 x
        ' (8^1) = 8 and 7 x (8^0) = 7, then "8 + 7 = 15".
        Dim position As Integer
        Dim power As Integer
        Dim sum As String
        sum = ""
        solbox.Items.Add("Base8" & "  to  " & "Base10" & " >>>")

        solbox.Items.Add("")

        For position = 0 To number.Length - 1
            power = number.Length - 1 - position
            solbox.Items.Add("( " & number(position) & " x (8^" & power & ") ) " & "=" & " " & Val(number(position)) * 8 ^ power)
            If sum = "" Then
                sum = Val(number(position)) * 8 ^ power
            Else
                sum = sum & " + " & Val(number(position)) * 8 ^ power
            End If

        Next position
        solbox.Items.Add("")
        solbox.Items.Add(sum & " = " & OctToDec1(number))
        solbox.Items.Add("-----------------------------------------")
        solbox.Items.Add("")
        middle = OctToDec1(number)


    End Sub

    '/////////////////////////////// HEXADECIMAL -> DECIMAL ///////////////////////////////
    Sub hextodec(ByVal number As String)

        Dim position As Integer
        Dim power As Integer
        Dim digitvalue As String
        Dim digit As String

        Dim sum As String
        sum = ""
        solbox.Items.Add("Base16" & "  to  " & "Base10" & " >>>")

        solbox.Items.Add("")

        For position = 0 To number.Length - 1
            digit = number(position)
            ' Letter digits are matched in upper case only, which holds because cal upper-cases
            ' numbox before calling; any other character passes through as text for Val.
            Select Case digit
                Case "A"
                    digitvalue = "10"
                Case "B"
                    digitvalue = "11"
                Case "C"
                    digitvalue = "12"
                Case "D"
                    digitvalue = "13"
                Case "E"
                    digitvalue = "14"
                Case "F"
                    digitvalue = "15"
                ' Val turns "0" to "9" into its number; a non-digit such as "G" gives 0 in the
                ' listed lines, and the CLng below then throws.
                Case Else
                    digitvalue = digit
            End Select
            power = number.Length - 1 - position
            ' Example: "1F" lists 1 x (16^1) = 16 and 15 x (16^0) = 15, then "16 + 15 = 31".
            solbox.Items.Add("( " & digitvalue & " x (16^" & power & ") ) " & "=" & " " & Val(digitvalue) * 16 ^ power)

            If sum = "" Then
                sum = Val(digitvalue) * 16 ^ power
            Else
                sum = sum & " + " & Val(digitvalue) * 16 ^ power
            End If

        Next position
        solbox.Items.Add("")
        ' The total comes from parsing the whole string as an "&H" hex literal, not from adding
        ' the listed terms.
        solbox.Items.Add(sum & " = " & CLng("&H" & number))
        solbox.Items.Add("-----------------------------------------")
        solbox.Items.Add("")
        ' Stored as decimal text; dectobin and dectooct read it with CInt, which overflows for
        ' values above Integer.MaxValue.
        middle = CLng("&H" & number)

    End Sub

    Sub dectobin(ByVal number As String)
        Dim result As Integer
        Dim fraction As Integer
        ' CInt parses the decimal text; non-numeric input throws here and cal catches it.
        result = CInt(number)
        dec = CInt(number)
        solbox.Items.Add("Base10" & "  to  " & "Base2" & " >>>")

        solbox.Items.Add("")

        ' Repeated division by 2 lists each remainder; read from the last line up they give the
        ' binary digits. Example: 6 gives remainders 0, 1, 1, so 110. Zero skips the loop and
        ' shows only " = 0".
        While result <> 0
            fraction = result Mod 2
            solbox.Items.Add("(" & result & " / 2)" & " >> " & "    fraction = " & fraction)

            ' For non-negative input, subtracting the remainder first makes the / division exact,
            ' so storing the Double back into the Integer loses nothing.
            If fraction = 1 Then
                result = (result - 1) / 2
            Else
                result = result / 2
            End If

        End While
        solbox.Items.Add("")
        ' The answer shown comes from Convert.ToString, not from the listed remainders.
        solbox.Items.Add(" = " & Convert.ToString(dec, 2))
        solbox.Items.Add("-----------------------------------------")
        solbox.Items.Add("")
        middle = Convert.ToString(dec, 2)

    End Sub

    Sub dectooct(ByVal number As String)
        Dim result As Integer
        Dim fraction As Integer
        ' Same steps as dectobin with divisor 8. Example: 100 gives remainders 4, 4, 1, so octal
        ' 144.
        result = CInt(number)
        dec = CInt(number)
        solbox.Items.Add("Base10" & "  to  " & "Base8" & " >>>")

        solbox.Items.Add("")

        While result <> 0
            fraction = result Mod 8
            solbox.Items.Add("(" & result & " / 8)" & " >> " & "    fraction = " & fraction)

            If fraction = 0 Then
                result = result / 8
            Else
                result = (result - fraction) / 8
            End If

        End While
        solbox.Items.Add("")
        solbox.Items.Add(" = " & Convert.ToString(dec, 8))
        solbox.Items.Add("-----------------------------------------")
        solbox.Items.Add("")
        ' Upper-casing leaves octal digits unchanged.
        middle = Convert.ToString(dec, 8).ToUpper

    End Sub

    Sub dectohex(ByVal number As String)
        Dim result As Integer
        Dim fraction As Integer
        result = CInt(number)
        dec = CInt(number)
        solbox.Items.Add("Base10" & "  to  " & "Base16" & " >>>")

        solbox.Items.Add("")

        While result <> 0
            ' Remainders 10 to 15 are shown as letters A to F, smaller ones as their number.
            ' Example: 255 gives remainder 15 twice, shown as F and F, so FF.
            fraction = result Mod 16
            If fraction = 10 Then
                hexdigit = "A"
            ElseIf fraction = 11 Then
                hexdigit = "B"
            ElseIf fraction = 12 Then
                hexdigit = "C"
            ElseIf fraction = 13 Then
                hexdigit = "D"
            ElseIf fraction = 14 Then
                hexdigit = "E"
            ElseIf fraction = 15 Then
                hexdigit = "F"
            Else
                hexdigit = fraction
            End If
            solbox.Items.Add("(" & result & " / 16)" & " >> " & "    fraction = " & hexdigit)


            If fraction = 0 Then
                result = result / 16
            Else
                result = (result - fraction) / 16
            End If

        End While
        solbox.Items.Add("")
        solbox.Items.Add(" = " & Convert.ToString(dec, 16).ToUpper)
        solbox.Items.Add("-----------------------------------------")
        solbox.Items.Add("")
        ' Stored lower case, unlike the upper-case line shown; copcon upper-cases middle when it
        ' copies.
        middle = Convert.ToString(dec, 16)

    End Sub

    Public Sub cal()
        ' Any parse or overflow error ends the working here. The lines added before the error and
        ' the last answer are dropped, so the message below is shown and nothing stale is copied.
        Try
            ' Upper-casing lets hextodec match letter digits and lets CLng parse them; digits of
            ' the other bases are unaffected.
            numbox.Text = numbox.Text.ToUpper
            solbox.Items.Clear()
            '/////////////////////////// BINARY >>>>>>>>>>>>>>>>>>>>>>>>>
            If choice1.Text = "Binary (2)" Then


                If choice2.Text = "Binary (2)" Then
                    ' Same base: the input is echoed as the answer with no digit check.
                    middle = numbox.Text
                    solbox.Items.Add("Base2" & "  to  " & "Base2" & " >>>")

                    solbox.Items.Add("")

                    solbox.Items.Add(" = " & middle)
                    solbox.Items.Add("-----------------------------------------")
                    solbox.Items.Add("")
                ElseIf choice2.Text = "Octal (8)" Then
                    bintodec(numbox.Text)
                    dectooct(middle)

                ElseIf choice2.Text = "Decimal (10)" Then

                    bintodec(numbox.Text)

                ElseIf choice2.Text = "Hexadecimal (16)" Then

                    bintodec(numbox.Text)
                    dectohex(middle)

                End If

                '/////////////////////////////////// OCTAL >>>>>>>>>>>>>>>>>>>>>>>>>
            ElseIf choice1.Text = "Octal (8)" Then


                If choice2.Text = "Binary (2)" Then
                    octtodec(numbox.Text)
                    dectobin(middle)

                ElseIf choice2.Text = "Octal (8)" Then

                    middle = numbox.Text
                    solbox.Items.Add("Base8" & "  to  " & "Base8" & " >>>")

                    solbox.Items.Add("")

                    solbox.Items.Add(" = " & middle)
                    solbox.Items.Add("-----------------------------------------")
                    solbox.Items.Add("")

                ElseIf choice2.Text = "Decimal (10)" Then

                    octtodec(numbox.Text)

                ElseIf choice2.Text = "Hexadecimal (16)" Then

                    octtodec(numbox.Text)
                    dectohex(middle)

                End If
                '////////////////////////////////// DECIMAL >>>>>>>>>>>>>>>>>>>>>>>>

            ElseIf choice1.Text = "Decimal (10)" Then


                ' Decimal input needs only the one from-decimal Sub, which reads numbox directly.
                If choice2.Text = "Binary (2)" Then

                    dectobin(numbox.Text)

                ElseIf choice2.Text = "Octal (8)" Then

                    dectooct(numbox.Text)

                ElseIf choice2.Text = "Decimal (10)" Then

                    middle = numbox.Text
                    solbox.Items.Add("Base10" & "  to  " & "Base10" & " >>>")

                    solbox.Items.Add("")

                    solbox.Items.Add(" = " & middle)
                    solbox.Items.Add("-----------------------------------------")
                    solbox.Items.Add("")

                ElseIf choice2.Text = "Hexadecimal (16)" Then

                    dectohex(numbox.Text)
                End If
                '/////////////////////////////// HEXADECIMAL >>>>>>>>>>>>>>>>>>>>>>>

            ElseIf choice1.Text = "Hexadecimal (16)" Then


                If choice2.Text = "Binary (2)" Then

                    hextodec(numbox.Text)
                    dectobin(middle)
                ElseIf choice2.Text = "Octal (8)" Then

                    hextodec(numbox.Text)
                    dectooct(middle)
                ElseIf choice2.Text = "Decimal (10)" Then

                    hextodec(numbox.Text)
                ElseIf choice2.Text = "Hexadecimal (16)" Then
                    middle = numbox.Text
                    solbox.Items.Add("Base16" & "  to  " & "Base16" & " >>>")

                    solbox.Items.Add("")

                    solbox.Items.Add(" = " & middle)
                    solbox.Items.Add("-----------------------------------------")
                    solbox.Items.Add("")
                End If

            End If

        Catch ex As Exception
            middle = ""
            solbox.Items.Clear()
        End Try

        Try
            ' Selecting the last item scrolls the list to its end. The trailing blank line is then
            ' removed and added again. RemoveAt throws only when solbox is empty, so the message
            ' appears only when no line was produced, which is the case after any error above.
            solbox.SelectedIndex = solbox.Items.Count - 1
            solbox.Items.RemoveAt(solbox.Items.Count - 1)
            solbox.Items.Add("")
        Catch ex As Exception
            ' Also reached when neither combo text matches a branch, since solbox is then empty.
            MsgBox("Caculation Overloaded !", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Error!!!")
        End Try
    End Sub

    Private Sub Solform_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The form starts on a decimal-to-binary pair.
        choice1.Text = "Decimal (10)"
        choice2.Text = "Binary (2)"
    End Sub

    Private Sub choice1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles choice1.SelectedIndexChanged

        ' Only the source choice sets the base label next to the input and the colour of both.
        If choice1.Text = "Binary (2)" Then
            suffix1.Text = "2"
            suffix1.ForeColor = Drawing.Color.Crimson
            numbox.ForeColor = Drawing.Color.Crimson
        ElseIf choice1.Text = "Octal (8)" Then
            suffix1.Text = "8"
            suffix1.ForeColor = Drawing.Color.ForestGreen
            numbox.ForeColor = Drawing.Color.ForestGreen
        ElseIf choice1.Text = "Decimal (10)" Then
            suffix1.Text = "10"
            suffix1.ForeColor = Drawing.Color.RoyalBlue
            numbox.ForeColor = Drawing.Color.RoyalBlue
        ElseIf choice1.Text = "Hexadecimal (16)" Then
            suffix1.Text = "16"
            suffix1.ForeColor = Drawing.Color.Chocolate
            numbox.ForeColor = Drawing.Color.Chocolate
        End If


    End Sub

    Private Sub calbutt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles calbutt.Click
        ' The button and the Enter key in numbox both run the same cal.
        Call cal()
    End Sub

    Private Sub numbox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles numbox.KeyDown
        If e.KeyCode = Keys.Enter Then
            Call cal()
        End If
    End Sub

    Private Sub copcon_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles copcon.Click
        ' A temporary TextBox puts middle's text, upper-cased, on the clipboard through SelectAll
        ' and Copy. The confirmation is shown whether or not middle holds an answer.
        Dim copt As New TextBox
        copt.Text = middle.ToUpper
        copt.SelectAll()
        copt.Copy()
        MsgBox("Copied to Clipboard", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Message")
    End Sub

    Private Sub copsol_con_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles copsol_con.Click
        Dim copt As New TextBox
        Dim index As Integer
        ' Multiline because the copied text holds one line per solbox item.
        copt.Multiline = True
        Try
            ' The old file is deleted first because AppendText would otherwise add to what an
            ' earlier copy wrote; a missing file makes Kill throw, which is ignored.
            Kill(My.Computer.FileSystem.SpecialDirectories.Temp & "list.txt")
        Catch ex As Exception

        End Try

        ' The lines are written to the temp file, read back as one text and copied; any file error
        ' skips the copy and the message, with nothing shown.
        Try
            Dim sw As IO.StreamWriter
            sw = System.IO.File.AppendText(My.Computer.FileSystem.SpecialDirectories.Temp & "list.txt")
            For index = 0 To solbox.Items.Count - 1
                sw.WriteLine(solbox.Items(index))
            Next
            sw.Close()
            Dim sr As IO.StreamReader
            sr = System.IO.File.OpenText(My.Computer.FileSystem.SpecialDirectories.Temp & "list.txt")
            copt.Text = sr.ReadToEnd
            sr.Close()
            copt.SelectAll()
            copt.Copy()
            MsgBox("Copied to Clipboard", MsgBoxStyle.Information + vbOKOnly, "Message")
        Catch ex As Exception

        End Try
    End Sub
End Class
