''' <summary>
''' Converts a number typed in numbox from the base named in choice1 to the base named in choice2
''' and shows the result in equal1. Binary and octal are turned into decimal by BinToDec and
''' OctToDec, and hex by CLng with an "&amp;H" prefix. Decimal is turned into the other bases by
''' passing the shared field dec to Convert.ToString. calculated sends every mixed pair through
''' decimal: it writes the decimal text into equal1, parses it back into dec, then calls a dectoX
''' sub that overwrites equal1. calbutt and the Enter key both run calculated, and tradebutt swaps
''' the two bases and the two text boxes.
''' </summary>
Public Class numsys
    ''' <summary> 
    ''' this fonction converts binary value in the decimal value 
    ''' </summary>
    Public Function BinToDec(ByRef Binary As String) As Long

        ' Reads digits from right to left, giving each digit the weight 2^(BitCount-1); for "101"
        ' the steps add 1*1, 0*2 and 1*4, so the result is 5.
        Dim Lng_Len As Short, _
        Lng_Res As Long

        ' Get and initialize variables
        Lng_Len = Len(Binary)
        ' BitCount is a class field that OctToDec also uses, so it has to be reset here before the
        ' loop.
        BitCount = 1
        ' Only the digits 0 and 1 are binary; any other character is an error.
        If Binary Like "*[!01]*" Then Throw New FormatException()

        ' An empty string passes the Like test and the loop never runs, so the result is 0.
        Do Until BitCount > Lng_Len
            ' Update the value
            Lng_Res = Lng_Res + Mid(Binary, Len(Binary) - BitCount + 1, 1) * 2 ^ (BitCount - 1)
            BitCount = BitCount + 1
        Loop

        ' Return the value
        BinToDec = Lng_Res

    End Function
    ''' <summary>
    ''' Decimal value read by dectobin, dectooct and dectohex; calculated must set it before calling
    ''' any of them.
    ''' </summary>
    Dim dec As Long
    Dim BitCount As Short
    ''' <summary>
    ''' Same right-to-left walk as BinToDec but with weights 8^(BitCount-1); "17" gives 7*1 + 1*8 =
    ''' 15.
    ''' </summary>
    Public Function OctToDec(ByRef Octal As String) As Long

        Dim Lng_Len As Short, _
        Lng_Res As Long

        ' Get and initialize variables
        Lng_Len = Len(Octal)
        BitCount = 1
        ' Any character outside 0-7 raises FormatException, which the Catch in calculated turns
        ' into its message box.
        If Octal Like "*[!0-7]*" Then Throw New FormatException()

        Do Until BitCount > Lng_Len
            ' Update the value
            Lng_Res = Lng_Res + Mid(Octal, Len(Octal) - BitCount + 1, 1) * 8 ^ (BitCount - 1)
            BitCount = BitCount + 1
        Loop

        ' Return the value
        OctToDec = Lng_Res

    End Function
    ''' <summary>
    ''' This fonction converts hexadecimal value to decimal
    ''' </summary>
    Public Sub hextodec()
        ' The "&H" prefix makes CLng read numbox as hex, so "ff" becomes 255; the decimal text
        ' goes into equal1, where the Hex branches of calculated read it back.
        equal1.Text = CStr(CLng("&H" & numbox.Text))
    End Sub
    ''' <summary>
    ''' This fontion converts decimal to binary value 
    ''' </summary>
    Public Sub dectobin()
        ' Radix 2 output for dec, for example 10 gives "1010".
        equal1.Text = Convert.ToString(dec, 2)
    End Sub
    ''' <summary>
    ''' This fonction converts  decimal to octal value
    ''' </summary>
    Public Sub dectooct()
        equal1.Text = Convert.ToString(dec, 8)
    End Sub
    ''' <summary>
    ''' This fonction converts decimal to hexadecimal value 
    ''' </summary>
    Public Sub dectohex()
        ' Convert.ToString gives lower-case digits such as "ff" for 255, and the equal1
        ' TextChanged handler then upper-cases them to "FF".
        equal1.Text = Convert.ToString(dec, 16)
    End Sub
    ''' <summary>
    ''' This is the main fonction which it calculates whatever you choose 
    ''' </summary>
    Sub calculated()


        Try
            ' When both bases match, the input is copied as it is, without checking its digits.
            If choice1.Text = choice2.Text Then
                equal1.Text = numbox.Text
            Else

                If choice1.Text = "Binary" Then
                    If choice2.Text = "Octal" Then
                        ' equal1 holds the decimal text only for a moment; CLng reads it back into
                        ' dec and dectooct replaces it.
                        equal1.Text = BinToDec(numbox.Text).ToString()
                        dec = CLng(equal1.Text)
                        dectooct()
                    ElseIf choice2.Text = "Decimal" Then
                        equal1.Text = BinToDec(numbox.Text).ToString()
                    ElseIf choice2.Text = "Hexadecimal" Then
                        equal1.Text = BinToDec(numbox.Text).ToString()
                        dec = CLng(equal1.Text)
                        dectohex()
                    End If

                ElseIf choice1.Text = "Octal" Then
                    If choice2.Text = "Binary" Then
                        equal1.Text = OctToDec(numbox.Text).ToString()
                        dec = CLng(equal1.Text)
                        dectobin()
                    ElseIf choice2.Text = "Decimal" Then
                        equal1.Text = OctToDec(numbox.Text).ToString()
                    ElseIf choice2.Text = "Hexadecimal" Then
                        equal1.Text = OctToDec(numbox.Text).ToString()
                        dec = CLng(equal1.Text)
                        dectohex()
                    End If


                ElseIf choice1.Text = "Decimal" Then
                    If choice2.Text = "Binary" Then
                        ' Decimal input goes straight into dec, with no step through equal1.
                        dec = CLng(numbox.Text)
                        dectobin()
                    ElseIf choice2.Text = "Octal" Then
                        dec = CLng(numbox.Text)
                        dectooct()
                    ElseIf choice2.Text = "Hexadecimal" Then
                        dec = CLng(numbox.Text)
                        dectohex()
                    End If
                ElseIf choice1.Text = "Hexadecimal" Then
                    If choice2.Text = "Binary" Then
                        ' hextodec leaves the decimal value in equal1, which the next line parses
                        ' into dec.
                        hextodec()
                        dec = CLng(equal1.Text)
                        dectobin()
                    ElseIf choice2.Text = "Octal" Then
                        hextodec()
                        dec = CLng(equal1.Text)
                        dectooct()
                    ElseIf choice2.Text = "Decimal" Then
                        hextodec()
                    End If
                End If
            End If


        Catch myEx As Exception
            ' Every failure, whether bad digits or a value too large for Long, shows this same
            ' message.
            MsgBox("Caculation Overloaded !", vbCritical, "Error!!!")
        End Try

    End Sub
    Private Sub calbutt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles calbutt.Click
        calculated()
    End Sub

    Private Sub equal1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        equal1.Text = StrConv(equal1.Text, VbStrConv.Uppercase)
    End Sub

    ''' <summary>
    ''' Opens with decimal-to-binary and zero in both boxes.
    ''' </summary>
    Private Sub numsys_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        choice1.Text = "Decimal"
        choice2.Text = "Binary"
        numbox.Text = "0"
        equal1.Text = "0"
    End Sub
    ''' <summary>
    ''' Sub for the first base
    ''' </summary>
    Private Sub choice1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles choice1.SelectedIndexChanged
        ' suffix1 shows the radix of the input, and the colour is repeated on numbox; choice2's
        ' handler uses the same colour for each base.
        If choice1.Text = "Binary" Then
            suffix1.Text = "2"
            suffix1.ForeColor = Color.Crimson
            numbox.ForeColor = Color.Crimson


        ElseIf choice1.Text = "Octal" Then
            suffix1.Text = "8"
            suffix1.ForeColor = Color.ForestGreen
            numbox.ForeColor = Color.ForestGreen

        ElseIf choice1.Text = "Decimal" Then
            suffix1.Text = "10"
            suffix1.ForeColor = Color.DodgerBlue
            numbox.ForeColor = Color.DodgerBlue
        ElseIf choice1.Text = "Hexadecimal" Then
            suffix1.Text = "16"
            suffix1.ForeColor = Color.Chocolate
            numbox.ForeColor = Color.Chocolate
        End If

    End Sub
    ''' <summary>
    ''' Sub for the second base 
    ''' </summary>
    Private Sub choice2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles choice2.SelectedIndexChanged
        If choice2.Text = "Binary" Then
            suffix2.Text = "2"
            suffix2.ForeColor = Color.Crimson
            equal1.ForeColor = Color.Crimson

        ElseIf choice2.Text = "Octal" Then
            suffix2.Text = "8"
            suffix2.ForeColor = Color.ForestGreen
            equal1.ForeColor = Color.ForestGreen
        ElseIf choice2.Text = "Decimal" Then
            suffix2.Text = "10"
            suffix2.ForeColor = Color.DodgerBlue
            equal1.ForeColor = Color.DodgerBlue

        ElseIf choice2.Text = "Hexadecimal" Then
            suffix2.Text = "16"
            suffix2.ForeColor = Color.Chocolate
            equal1.ForeColor = Color.Chocolate
        End If

    End Sub
    ''' <summary>
    ''' Sub for key enter
    ''' </summary>
    Private Sub numbox_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles numbox.KeyDown
        ' Enter runs the same calculation as calbutt.
        If e.KeyCode = Keys.Enter Then
            calculated()
        End If
    End Sub
    ''' <summary>
    ''' Sub for make the value text uppercase
    ''' </summary>
    Private Sub equal1_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles equal1.TextChanged
        ' Setting Text inside its own TextChanged handler stops after one round, because
        ' upper-casing text that is already upper case gives the same text.
        equal1.Text = StrConv(equal1.Text, VbStrConv.Uppercase)
    End Sub
    Public Sub aff()
        ' Background mode plays the sound without holding up the swap that follows.
        My.Computer.Audio.Play(My.Resources.butt_aff, AudioPlayMode.Background)
    End Sub

    Private Sub tradebutt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tradebutt.Click
        aff()
        ' All four values are read before any is written, because each assignment below overwrites
        ' one of the sources.
        Dim choice As String = choice1.Text
        Dim otherChoice As String = choice2.Text
        Dim numcont1 As String = numbox.Text
        Dim numcont2 As String = equal1.Text
        Me.choice1.Text = otherChoice
        Me.choice2.Text = choice
        Me.numbox.Text = numcont2
        ' Writing into equal1 fires the upper-case handler, so lower-case hex typed in numbox
        ' comes back upper case.
        Me.equal1.Text = numcont1

    End Sub

    ''' <summary>
    ''' Performs the same swap as tradebutt_Click.
    ''' </summary>
    Private Sub tradebutt_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tradebutt.DoubleClick
        aff()
        Dim choice As String = choice1.Text
        Dim otherChoice As String = choice2.Text
        Dim numcont1 As String = numbox.Text
        Dim numcont2 As String = equal1.Text
        Me.choice1.Text = otherChoice
        Me.choice2.Text = choice
        Me.numbox.Text = numcont2
        Me.equal1.Text = numcont1
    End Sub

    Private Sub tradebutt_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tradebutt.MouseHover
        ' Shows the pressed icon while the pointer is over the button; MouseLeave puts the normal
        ' icon back.
        tradebutt.Image = My.Resources.TradeIcon_click
    End Sub

    Private Sub tradebutt_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tradebutt.MouseLeave
        tradebutt.Image = My.Resources.TradeIcon
    End Sub
End Class
