' Turns per-lane probability tables into a graded 0-to-6 setting estimate for seven lanes and
' shows each estimate on the form as a number and a row of six lamps. PrejudgeMode reads
' RateEnable, MixRate for the current PAGE and the PROB table, and writes all seven results into
' PJMode. It then draws the display from PJMode alone, so every lane is computed before any label
' or lamp changes. Each estimate is a PROB column index, refined by linear interpolation between
' the two neighbouring columns that bracket the lane's MixRate. The label shows the estimate to
' one decimal, while the lamps count only its whole part.
Partial Public Class Main
    Inherits System.Windows.Forms.Form

#Region "Functions"

    ''' <summary>
    ''' For each lane, finds the first of six PROB columns whose value falls below the lane's
    ''' MixRate on the current PAGE and turns that position into a fractional score in PJMode. It
    ''' then refreshes seven labels and seven six-lamp rows from those scores. Each call fully
    ''' overwrites PJMode(0) to PJMode(6), so no result from an earlier call carries over.
    ''' </summary>
    Public Sub PrejudgeMode()
        ' ln walks the seven lanes and rd the six PROB columns, while dm holds the fractional part
        ' added to the column index.
        Dim ln, rd As Integer
        Dim dm As Double

        ' Lanes 0 to 6 map one-to-one onto LabelPSET1 to LabelPSET7 and onto the LED1_ to LED7_
        ' lamp rows below.
        For ln = 0 To 6
            ' A disabled lane scores 0 whatever its MixRate or PROB values are, which leaves all
            ' of its lamps dark.
            If RateEnable(ln) = 0 Then
                PJMode(ln) = 0
            Else
                ' This default of 6 stands when MixRate is positive but no PROB value in columns 0
                ' to 5 is below it. That is the only way a lane reaches 6, because interpolated
                ' scores always stay below the next whole number.
                PJMode(ln) = 6

                ' Columns are tried in order from 0 to 5, and the scan stops at the first column
                ' whose PROB is below MixRate, so later columns are never looked at.
                For rd = 0 To 5
                    ' With a MixRate of zero or less no PROB value is compared at all, and the
                    ' Else branch gives the lane a score of 0.
                    If MixRate(PAGE, ln) > 0 Then
                        ' The comparison is strict, so a PROB value equal to MixRate does not stop
                        ' the scan and it moves on to the next column.
                        If PROB(ln, rd) < MixRate(PAGE, ln) Then
                            ' The whole part of the score is the index of the first column whose
                            ' value is below MixRate.
                            PJMode(ln) = rd
                            ' Column 0 has no earlier column to interpolate from, so a lane whose
                            ' first PROB value is already below MixRate scores exactly 0.
                            If rd > 0 Then
                                ' Reaching column rd means PROB(ln, rd - 1) was not below MixRate
                                ' while PROB(ln, rd) is, so the denominator is always positive and
                                ' dm lies in [0, 1). Example: PROB(ln,1)=0.8, PROB(ln,2)=0.4 and
                                ' MixRate=0.6 give rd=2 and dm=(0.8-0.6)/(0.8-0.4)=0.5, so
                                ' PJMode(ln)=2.5. If PROB(ln,1) equals MixRate, dm is 0 and the
                                ' score is exactly 2.
                                dm = (PROB(ln, rd - 1) - MixRate(PAGE, ln)) / (PROB(ln, rd - 1) - PROB(ln, rd))
                                PJMode(ln) += dm
                            End If
                            ' Leaving the loop here keeps the first match, because without it a
                            ' later column that is also below MixRate would overwrite the score.
                            Exit For
                        End If
                    Else
                        ' This assignment runs on every pass through the columns, so the lane's
                        ' final score is 0 whenever MixRate is not positive.
                        PJMode(ln) = 0
                    End If
                Next rd
            End If


        Next ln

        ' Format with "0.#" rounds to at most one decimal and drops a trailing zero, so 2.5 shows
        ' as "2.5" and 3.0 as "3". The lamps use Math.Floor rather than this rounding, so a score
        ' of 2.96 reads "3" while only two lamps are lit.
        LabelPSET1.Text = Format(PJMode(0), "0.#")


        ' Scores run from 0 to 6 inclusive, so their floor always matches one of these seven
        ' cases. The floor is the number of lamps lit in Lime, counting up from LED1_1, and every
        ' other lamp in the row is set to DimGray.
        Select Case Math.Floor(PJMode(0))
            ' Each case sets all six lamps of the row, so no lamp keeps a colour left over from
            ' the previous call.
            Case 0
                LED1_1.BackColor = Color.DimGray
                LED1_2.BackColor = Color.DimGray
                LED1_3.BackColor = Color.DimGray
                LED1_4.BackColor = Color.DimGray
                LED1_5.BackColor = Color.DimGray
                LED1_6.BackColor = Color.DimGray
            Case 1
                LED1_1.BackColor = Color.Lime
                LED1_2.BackColor = Color.DimGray
                LED1_3.BackColor = Color.DimGray
                LED1_4.BackColor = Color.DimGray
                LED1_5.BackColor = Color.DimGray
                LED1_6.BackColor = Color.DimGray
            Case 2
                LED1_1.BackColor = Color.Lime
                LED1_2.BackColor = Color.Lime
                LED1_3.BackColor = Color.DimGray
                LED1_4.BackColor = Color.DimGray
                LED1_5.BackColor = Color.DimGray
                LED1_6.BackColor = Color.DimGray
            Case 3
                LED1_1.BackColor = Color.Lime
                LED1_2.BackColor = Color.Lime
                LED1_3.BackColor = Color.Lime
                LED1_4.BackColor = Color.DimGray
                LED1_5.BackColor = Color.DimGray
                LED1_6.BackColor = Color.DimGray
            Case 4
                LED1_1.BackColor = Color.Lime
                LED1_2.BackColor = Color.Lime
                LED1_3.BackColor = Color.Lime
                LED1_4.BackColor = Color.Lime
                LED1_5.BackColor = Color.DimGray
                LED1_6.BackColor = Color.DimGray
            Case 5
                LED1_1.BackColor = Color.Lime
                LED1_2.BackColor = Color.Lime
                LED1_3.BackColor = Color.Lime
                LED1_4.BackColor = Color.Lime
                LED1_5.BackColor = Color.Lime
                LED1_6.BackColor = Color.DimGray
            ' All six lamps light only when the default of 6 survived the scan, never through
            ' interpolation, since dm stays below 1.
            Case 6
                LED1_1.BackColor = Color.Lime
                LED1_2.BackColor = Color.Lime
                LED1_3.BackColor = Color.Lime
                LED1_4.BackColor = Color.Lime
                LED1_5.BackColor = Color.Lime
                LED1_6.BackColor = Color.Lime
        End Select


        ' Lane 1 uses the same rounding and lamp rule as lane 0, shown on LabelPSET2 and the LED2_
        ' row.
        LabelPSET2.Text = Format(PJMode(1), "0.#")

        ' As for lane 0, the floor of PJMode(1) picks how many LED2_ lamps are Lime, for example 3
        ' for a score of 3.7.
        Select Case Math.Floor(PJMode(1))
            Case 0
                LED2_1.BackColor = Color.DimGray
                LED2_2.BackColor = Color.DimGray
                LED2_3.BackColor = Color.DimGray
                LED2_4.BackColor = Color.DimGray
                LED2_5.BackColor = Color.DimGray
                LED2_6.BackColor = Color.DimGray
            Case 1
                LED2_1.BackColor = Color.Lime
                LED2_2.BackColor = Color.DimGray
                LED2_3.BackColor = Color.DimGray
                LED2_4.BackColor = Color.DimGray
                LED2_5.BackColor = Color.DimGray
                LED2_6.BackColor = Color.DimGray
            Case 2
                LED2_1.BackColor = Color.Lime
                LED2_2.BackColor = Color.Lime
                LED2_3.BackColor = Color.DimGray
                LED2_4.BackColor = Color.DimGray
                LED2_5.BackColor = Color.DimGray
                LED2_6.BackColor = Color.DimGray
            Case 3
                LED2_1.BackColor = Color.Lime
                LED2_2.BackColor = Color.Lime
                LED2_3.BackColor = Color.Lime
                LED2_4.BackColor = Color.DimGray
                LED2_5.BackColor = Color.DimGray
                LED2_6.BackColor = Color.DimGray
            Case 4
                LED2_1.BackColor = Color.Lime
                LED2_2.BackColor = Color.Lime
                LED2_3.BackColor = Color.Lime
                LED2_4.BackColor = Color.Lime
                LED2_5.BackColor = Color.DimGray
                LED2_6.BackColor = Color.DimGray
            Case 5
                LED2_1.BackColor = Color.Lime
                LED2_2.BackColor = Color.Lime
                LED2_3.BackColor = Color.Lime
                LED2_4.BackColor = Color.Lime
                LED2_5.BackColor = Color.Lime
                LED2_6.BackColor = Color.DimGray
            Case 6
                LED2_1.BackColor = Color.Lime
                LED2_2.BackColor = Color.Lime
                LED2_3.BackColor = Color.Lime
                LED2_4.BackColor = Color.Lime
                LED2_5.BackColor = Color.Lime
                LED2_6.BackColor = Color.Lime
        End Select

        ' Lane 2's score goes to LabelPSET3, again rounded to one decimal, independently of the
        ' lamp count below.
        LabelPSET3.Text = Format(PJMode(2), "0.#")


        ' The LED3_ row lights as many lamps as the whole part of PJMode(2), with a disabled lane
        ' or a non-positive MixRate giving a fully dark row.
        Select Case Math.Floor(PJMode(2))
            Case 0
                LED3_1.BackColor = Color.DimGray
                LED3_2.BackColor = Color.DimGray
                LED3_3.BackColor = Color.DimGray
                LED3_4.BackColor = Color.DimGray
                LED3_5.BackColor = Color.DimGray
                LED3_6.BackColor = Color.DimGray
            Case 1
                LED3_1.BackColor = Color.Lime
                LED3_2.BackColor = Color.DimGray
                LED3_3.BackColor = Color.DimGray
                LED3_4.BackColor = Color.DimGray
                LED3_5.BackColor = Color.DimGray
                LED3_6.BackColor = Color.DimGray
            Case 2
                LED3_1.BackColor = Color.Lime
                LED3_2.BackColor = Color.Lime
                LED3_3.BackColor = Color.DimGray
                LED3_4.BackColor = Color.DimGray
                LED3_5.BackColor = Color.DimGray
                LED3_6.BackColor = Color.DimGray
            Case 3
                LED3_1.BackColor = Color.Lime
                LED3_2.BackColor = Color.Lime
                LED3_3.BackColor = Color.Lime
                LED3_4.BackColor = Color.DimGray
                LED3_5.BackColor = Color.DimGray
                LED3_6.BackColor = Color.DimGray
            Case 4
                LED3_1.BackColor = Color.Lime
                LED3_2.BackColor = Color.Lime
                LED3_3.BackColor = Color.Lime
                LED3_4.BackColor = Color.Lime
                LED3_5.BackColor = Color.DimGray
                LED3_6.BackColor = Color.DimGray
            Case 5
                LED3_1.BackColor = Color.Lime
                LED3_2.BackColor = Color.Lime
                LED3_3.BackColor = Color.Lime
                LED3_4.BackColor = Color.Lime
                LED3_5.BackColor = Color.Lime
                LED3_6.BackColor = Color.DimGray
            Case 6
                LED3_1.BackColor = Color.Lime
                LED3_2.BackColor = Color.Lime
                LED3_3.BackColor = Color.Lime
                LED3_4.BackColor = Color.Lime
                LED3_5.BackColor = Color.Lime
                LED3_6.BackColor = Color.Lime
        End Select

        ' Lane 3 is shown on LabelPSET4 in the same way.
        LabelPSET4.Text = Format(PJMode(3), "0.#")


        ' The floor of PJMode(3) selects the LED4_ pattern, and a score of exactly 6 lights the
        ' whole row.
        Select Case Math.Floor(PJMode(3))
            Case 0
                LED4_1.BackColor = Color.DimGray
                LED4_2.BackColor = Color.DimGray
                LED4_3.BackColor = Color.DimGray
                LED4_4.BackColor = Color.DimGray
                LED4_5.BackColor = Color.DimGray
                LED4_6.BackColor = Color.DimGray
            Case 1
                LED4_1.BackColor = Color.Lime
                LED4_2.BackColor = Color.DimGray
                LED4_3.BackColor = Color.DimGray
                LED4_4.BackColor = Color.DimGray
                LED4_5.BackColor = Color.DimGray
                LED4_6.BackColor = Color.DimGray
            Case 2
                LED4_1.BackColor = Color.Lime
                LED4_2.BackColor = Color.Lime
                LED4_3.BackColor = Color.DimGray
                LED4_4.BackColor = Color.DimGray
                LED4_5.BackColor = Color.DimGray
                LED4_6.BackColor = Color.DimGray
            Case 3
                LED4_1.BackColor = Color.Lime
                LED4_2.BackColor = Color.Lime
                LED4_3.BackColor = Color.Lime
                LED4_4.BackColor = Color.DimGray
                LED4_5.BackColor = Color.DimGray
                LED4_6.BackColor = Color.DimGray
            Case 4
                LED4_1.BackColor = Color.Lime
                LED4_2.BackColor = Color.Lime
                LED4_3.BackColor = Color.Lime
                LED4_4.BackColor = Color.Lime
                LED4_5.BackColor = Color.DimGray
                LED4_6.BackColor = Color.DimGray
            Case 5
                LED4_1.BackColor = Color.Lime
                LED4_2.BackColor = Color.Lime
                LED4_3.BackColor = Color.Lime
                LED4_4.BackColor = Color.Lime
                LED4_5.BackColor = Color.Lime
                LED4_6.BackColor = Color.DimGray
            Case 6
                LED4_1.BackColor = Color.Lime
                LED4_2.BackColor = Color.Lime
                LED4_3.BackColor = Color.Lime
                LED4_4.BackColor = Color.Lime
                LED4_5.BackColor = Color.Lime
                LED4_6.BackColor = Color.Lime
        End Select

        ' Lane 4 is shown on LabelPSET5 in the same way.
        LabelPSET5.Text = Format(PJMode(4), "0.#")


        ' The LED5_ row follows the floor of PJMode(4), for example 2 lamps for a score of 2.5.
        Select Case Math.Floor(PJMode(4))
            Case 0
                LED5_1.BackColor = Color.DimGray
                LED5_2.BackColor = Color.DimGray
                LED5_3.BackColor = Color.DimGray
                LED5_4.BackColor = Color.DimGray
                LED5_5.BackColor = Color.DimGray
                LED5_6.BackColor = Color.DimGray
            Case 1
                LED5_1.BackColor = Color.Lime
                LED5_2.BackColor = Color.DimGray
                LED5_3.BackColor = Color.DimGray
                LED5_4.BackColor = Color.DimGray
                LED5_5.BackColor = Color.DimGray
                LED5_6.BackColor = Color.DimGray
            Case 2
                LED5_1.BackColor = Color.Lime
                LED5_2.BackColor = Color.Lime
                LED5_3.BackColor = Color.DimGray
                LED5_4.BackColor = Color.DimGray
                LED5_5.BackColor = Color.DimGray
                LED5_6.BackColor = Color.DimGray
            Case 3
                LED5_1.BackColor = Color.Lime
                LED5_2.BackColor = Color.Lime
                LED5_3.BackColor = Color.Lime
                LED5_4.BackColor = Color.DimGray
                LED5_5.BackColor = Color.DimGray
                LED5_6.BackColor = Color.DimGray
            Case 4
                LED5_1.BackColor = Color.Lime
                LED5_2.BackColor = Color.Lime
                LED5_3.BackColor = Color.Lime
                LED5_4.BackColor = Color.Lime
                LED5_5.BackColor = Color.DimGray
                LED5_6.BackColor = Color.DimGray
            Case 5
                LED5_1.BackColor = Color.Lime
                LED5_2.BackColor = Color.Lime
                LED5_3.BackColor = Color.Lime
                LED5_4.BackColor = Color.Lime
                LED5_5.BackColor = Color.Lime
                LED5_6.BackColor = Color.DimGray
            Case 6
                LED5_1.BackColor = Color.Lime
                LED5_2.BackColor = Color.Lime
                LED5_3.BackColor = Color.Lime
                LED5_4.BackColor = Color.Lime
                LED5_5.BackColor = Color.Lime
                LED5_6.BackColor = Color.Lime
        End Select


        ' Lane 5 is shown on LabelPSET6 in the same way.
        LabelPSET6.Text = Format(PJMode(5), "0.#")


        ' The LED6_ row follows the floor of PJMode(5) by the same rule.
        Select Case Math.Floor(PJMode(5))
            Case 0
                LED6_1.BackColor = Color.DimGray
                LED6_2.BackColor = Color.DimGray
                LED6_3.BackColor = Color.DimGray
                LED6_4.BackColor = Color.DimGray
                LED6_5.BackColor = Color.DimGray
                LED6_6.BackColor = Color.DimGray
            Case 1
                LED6_1.BackColor = Color.Lime
                LED6_2.BackColor = Color.DimGray
                LED6_3.BackColor = Color.DimGray
                LED6_4.BackColor = Color.DimGray
                LED6_5.BackColor = Color.DimGray
                LED6_6.BackColor = Color.DimGray
            Case 2
                LED6_1.BackColor = Color.Lime
                LED6_2.BackColor = Color.Lime
                LED6_3.BackColor = Color.DimGray
                LED6_4.BackColor = Color.DimGray
                LED6_5.BackColor = Color.DimGray
                LED6_6.BackColor = Color.DimGray
            Case 3
                LED6_1.BackColor = Color.Lime
                LED6_2.BackColor = Color.Lime
                LED6_3.BackColor = Color.Lime
                LED6_4.BackColor = Color.DimGray
                LED6_5.BackColor = Color.DimGray
                LED6_6.BackColor = Color.DimGray
            Case 4
                LED6_1.BackColor = Color.Lime
                LED6_2.BackColor = Color.Lime
                LED6_3.BackColor = Color.Lime
                LED6_4.BackColor = Color.Lime
                LED6_5.BackColor = Color.DimGray
                LED6_6.BackColor = Color.DimGray
            Case 5
                LED6_1.BackColor = Color.Lime
                LED6_2.BackColor = Color.Lime
                LED6_3.BackColor = Color.Lime
                LED6_4.BackColor = Color.Lime
                LED6_5.BackColor = Color.Lime
                LED6_6.BackColor = Color.DimGray
            Case 6
                LED6_1.BackColor = Color.Lime
                LED6_2.BackColor = Color.Lime
                LED6_3.BackColor = Color.Lime
                LED6_4.BackColor = Color.Lime
                LED6_5.BackColor = Color.Lime
                LED6_6.BackColor = Color.Lime
        End Select


        ' The last lane, index 6, is shown on LabelPSET7 in the same way.
        LabelPSET7.Text = Format(PJMode(6), "0.#")


        ' This final row uses the LED7_ lamps, after which the method ends and PJMode keeps all
        ' seven estimates.
        Select Case Math.Floor(PJMode(6))
            Case 0
                LED7_1.BackColor = Color.DimGray
                LED7_2.BackColor = Color.DimGray
                LED7_3.BackColor = Color.DimGray
                LED7_4.BackColor = Color.DimGray
                LED7_5.BackColor = Color.DimGray
                LED7_6.BackColor = Color.DimGray
            Case 1
                LED7_1.BackColor = Color.Lime
                LED7_2.BackColor = Color.DimGray
                LED7_3.BackColor = Color.DimGray
                LED7_4.BackColor = Color.DimGray
                LED7_5.BackColor = Color.DimGray
                LED7_6.BackColor = Color.DimGray
            Case 2
                LED7_1.BackColor = Color.Lime
                LED7_2.BackColor = Color.Lime
                LED7_3.BackColor = Color.DimGray
                LED7_4.BackColor = Color.DimGray
                LED7_5.BackColor = Color.DimGray
                LED7_6.BackColor = Color.DimGray
            Case 3
                LED7_1.BackColor = Color.Lime
                LED7_2.BackColor = Color.Lime
                LED7_3.BackColor = Color.Lime
                LED7_4.BackColor = Color.DimGray
                LED7_5.BackColor = Color.DimGray
                LED7_6.BackColor = Color.DimGray
            Case 4
                LED7_1.BackColor = Color.Lime
                LED7_2.BackColor = Color.Lime
                LED7_3.BackColor = Color.Lime
                LED7_4.BackColor = Color.Lime
                LED7_5.BackColor = Color.DimGray
                LED7_6.BackColor = Color.DimGray
            Case 5
                LED7_1.BackColor = Color.Lime
                LED7_2.BackColor = Color.Lime
                LED7_3.BackColor = Color.Lime
                LED7_4.BackColor = Color.Lime
                LED7_5.BackColor = Color.Lime
                LED7_6.BackColor = Color.DimGray
            Case 6
                LED7_1.BackColor = Color.Lime
                LED7_2.BackColor = Color.Lime
                LED7_3.BackColor = Color.Lime
                LED7_4.BackColor = Color.Lime
                LED7_5.BackColor = Color.Lime
                LED7_6.BackColor = Color.Lime
        End Select

    End Sub

#End Region


End Class
