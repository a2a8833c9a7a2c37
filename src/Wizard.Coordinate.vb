' Turns the dimensions typed into the wizard's text boxes into the outline of a cross-section,
' stored as vertices in punti_sezione. SEZ_sel picks one of six shapes. Each branch first copies
' its text boxes into the matching form fields, then resizes punti_sezione and fills it with a
' closed polygon that starts and ends at the origin, the middle of the top edge. Depths become
' negative Y values, so a depth d gives Y = -d, and every outline is symmetric about X = 0. Any
' exception while reading or computing is caught and reported in a message box.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging.ImageAttributes
Imports System.Windows.Forms.UserControl
Imports System.Math


Partial Public Class Wizard
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A SEZ_sel outside 1 to 6 matches no Case, so punti_sezione keeps whatever it held before the
    ''' call.
    ''' </summary>
    Private Sub CreaCoordinate()
        Try
            ' Index 0 of punti_sezione is never assigned in any branch. Points run from 1 to the
            ' bound given to ReDim, and the first and last are both (0, 0) so the outline closes
            ' on itself.
            Select Case SEZ_sel
                Case 1 'RETTANGOLARE
                    R_B = RB.Text
                    R_H = RH.Text
                    ' ReDim with bound 6 gives indices 0 to 6. The six used points go from the top
                    ' centre leftward, down, across and back up. For example, B = 30 and H = 50
                    ' give (0,0), (-15,0), (-15,-50), (15,-50), (15,0), (0,0).
                    ReDim punti_sezione(6)
                    punti_sezione(1).X = 0
                    punti_sezione(1).Y = 0
                    punti_sezione(2).X = -R_B / 2
                    punti_sezione(2).Y = 0
                    punti_sezione(3).X = -R_B / 2
                    punti_sezione(3).Y = -R_H
                    punti_sezione(4).X = +R_B / 2
                    punti_sezione(4).Y = -R_H
                    punti_sezione(5).X = +R_B / 2
                    punti_sezione(5).Y = 0
                    punti_sezione(6).X = 0
                    punti_sezione(6).Y = 0

                Case 2 'TRAPEZIO TRAVE
                    TT_B1 = TTB1.Text
                    TT_B2 = TTB2.Text
                    TT_B3 = TTB3.Text
                    TT_B4 = TTB4.Text
                    TT_c1 = TTC1.Text
                    TT_c2 = TTC2.Text
                    TT_s1 = TTS1.Text
                    TT_s2 = TTS2.Text
                    TT_s3 = TTS3.Text
                    TT_s4 = TTS4.Text
                    TT_s5 = TTS5.Text
                    TT_s6 = TTS6.Text
                    TT_H = TTH.Text
                    ' Points are filled in mirrored pairs: point i and point 19 - i share Y and
                    ' have opposite X, so 2 pairs with 17 and 9 with 10. The top edge is B1 wide
                    ' down to depth c1. The side then slants to half-width B3/2 + s1 at depth c1 +
                    ' s3 and reaches B3/2 after a further drop of s2.
                    ReDim punti_sezione(18)
                    punti_sezione(1).X = 0
                    punti_sezione(1).Y = 0
                    punti_sezione(18).X = 0
                    punti_sezione(18).Y = 0
                    punti_sezione(2).X = -TT_B1 / 2
                    punti_sezione(2).Y = 0
                    punti_sezione(17).X = TT_B1 / 2
                    punti_sezione(17).Y = 0
                    punti_sezione(3).X = -TT_B1 / 2
                    punti_sezione(3).Y = -TT_c1
                    punti_sezione(16).X = TT_B1 / 2
                    punti_sezione(16).Y = -TT_c1
                    punti_sezione(4).X = -(TT_B3 / 2 + TT_s1)
                    punti_sezione(4).Y = -(TT_c1 + TT_s3)
                    punti_sezione(15).X = +(TT_B3 / 2 + TT_s1)
                    punti_sezione(15).Y = -(TT_c1 + TT_s3)
                    punti_sezione(5).X = -(TT_B3 / 2)
                    punti_sezione(5).Y = -(TT_c1 + TT_s3 + TT_s2)
                    punti_sezione(14).X = TT_B3 / 2
                    punti_sezione(14).Y = -(TT_c1 + TT_s3 + TT_s2)
                    ' The lower points are measured up from the bottom. The width is B4 at H - c2
                    ' - s4 - s6, widens by s5 at H - c2 - s4, then stays B2 from H - c2 down to H.
                    ' For example, H = 100, c2 = 15, s4 = 5 and s6 = 10 put points 6 and 13 at Y =
                    ' -70.
                    punti_sezione(6).X = -(TT_B4 / 2)
                    punti_sezione(6).Y = -(TT_H - TT_c2 - TT_s4 - TT_s6)
                    punti_sezione(13).X = TT_B4 / 2
                    punti_sezione(13).Y = -(TT_H - TT_c2 - TT_s4 - TT_s6)
                    punti_sezione(7).X = -(TT_B4 / 2 + TT_s5)
                    punti_sezione(7).Y = -(TT_H - TT_c2 - TT_s4)
                    punti_sezione(12).X = TT_B4 / 2 + TT_s5
                    punti_sezione(12).Y = -(TT_H - TT_c2 - TT_s4)
                    punti_sezione(8).X = -TT_B2 / 2
                    punti_sezione(8).Y = -(TT_H - TT_c2)
                    punti_sezione(11).X = TT_B2 / 2
                    punti_sezione(11).Y = -(TT_H - TT_c2)
                    punti_sezione(9).X = -TT_B2 / 2
                    punti_sezione(9).Y = -TT_H
                    punti_sezione(10).X = TT_B2 / 2
                    punti_sezione(10).Y = -TT_H


                Case 3 'CANALE 1
                    C1_B1 = C1B1.Text
                    C1_B2 = C1B2.Text
                    C1_B3 = C1B3.Text
                    C1_B4 = C1B4.Text
                    C1_c1 = C1c1.Text
                    C1_c2 = C1c2.Text
                    C1_s1 = C1s1.Text
                    C1_s2 = C1s2.Text
                    C1_s3 = C1s3.Text
                    C1_s4 = C1s4.Text
                    C1_s5 = C1s5.Text
                    C1_s6 = C1s6.Text
                    C1_s7 = C1s7.Text
                    C1_H = C1H.Text

                    ' Pairs are i and 20 - i, and point 10 lies alone on the axis. After the top
                    ' edge of width B1, point 3 jumps down to the outer wall. The outer half-width
                    ' is B2 + B3/2, so the full outer width is 2*B2 + B3. Between points 7 and 13
                    ' the outline leaves the bottom line at half-width B3/2 and climbs inside to
                    ' depth c1 instead of running across.
                    ReDim punti_sezione(19)
                    punti_sezione(1).X = 0
                    punti_sezione(1).Y = 0
                    punti_sezione(19).X = 0
                    punti_sezione(19).Y = 0
                    punti_sezione(2).X = -C1_B1 / 2
                    punti_sezione(2).Y = 0
                    punti_sezione(18).X = +C1_B1 / 2
                    punti_sezione(18).Y = 0
                    ' Points 3 to 5 are measured up from H. Their half-width shrinks from B2 +
                    ' B3/2, first by s5 and then by s3, as the wall rises. For example, B2 = 20,
                    ' B3 = 40, s5 = 4 and s3 = 6 give half-widths 40, 36 and 30 for points 5, 4
                    ' and 3.
                    punti_sezione(3).X = -(C1_B2 + 0.5 * C1_B3 - (C1_s5 + C1_s3))
                    punti_sezione(3).Y = -(C1_H - C1_c2 - C1_s6 - C1_s4)
                    punti_sezione(17).X = +(C1_B2 + 0.5 * C1_B3 - (C1_s5 + C1_s3))
                    punti_sezione(17).Y = -(C1_H - C1_c2 - C1_s6 - C1_s4)
                    punti_sezione(4).X = -(C1_B2 + 0.5 * C1_B3 - C1_s5)
                    punti_sezione(4).Y = -(C1_H - C1_c2 - C1_s6)
                    punti_sezione(16).X = C1_B2 + 0.5 * C1_B3 - C1_s5
                    punti_sezione(16).Y = -(C1_H - C1_c2 - C1_s6)
                    punti_sezione(5).X = -(C1_B2 + 0.5 * C1_B3)
                    punti_sezione(5).Y = -(C1_H - C1_c2)
                    punti_sezione(15).X = +(C1_B2 + 0.5 * C1_B3)
                    punti_sezione(15).Y = -(C1_H - C1_c2)
                    punti_sezione(6).X = -(C1_B2 + 0.5 * C1_B3)
                    punti_sezione(6).Y = -C1_H
                    punti_sezione(14).X = +(C1_B2 + 0.5 * C1_B3)
                    punti_sezione(14).Y = -C1_H
                    punti_sezione(7).X = -(0.5 * C1_B3)
                    punti_sezione(7).Y = -C1_H
                    punti_sezione(13).X = +(0.5 * C1_B3)
                    punti_sezione(13).Y = -C1_H
                    punti_sezione(8).X = -(0.5 * C1_B4 + C1_s1)
                    punti_sezione(8).Y = -(C1_c1 + C1_s2)
                    punti_sezione(12).X = +(0.5 * C1_B4 + C1_s1)
                    punti_sezione(12).Y = -(C1_c1 + C1_s2)
                    punti_sezione(9).X = -(0.5 * C1_B4)
                    punti_sezione(9).Y = -C1_c1
                    punti_sezione(11).X = +(0.5 * C1_B4)
                    punti_sezione(11).Y = -C1_c1
                    ' When s7 is greater than zero, point 10 sits above points 9 and 11. For
                    ' example, c1 = 20 and s7 = 5 give Y = -15 here against -20 for its
                    ' neighbours.
                    punti_sezione(10).X = 0
                    punti_sezione(10).Y = -(C1_c1 - C1_s7)

                Case 4 'CANALE 2


                    C2_B1 = C2B1.Text
                    C2_B2 = C2B2.Text
                    C2_B3 = C2B3.Text
                    C2_B4 = C2B4.Text
                    C2_c1 = C2c1.Text
                    C2_c2 = C2c2.Text
                    C2_c3 = C2c3.Text
                    C2_s1 = C2s1.Text
                    C2_s2 = C2s2.Text
                    C2_s3 = C2s3.Text
                    C2_s4 = C2s4.Text
                    C2_s5 = C2s5.Text
                    C2_s6 = C2s6.Text
                    C2_s7 = C2s7.Text
                    C2_s8 = C2s8.Text
                    C2_s9 = C2s9.Text
                    C2_s10 = C2s10.Text
                    C2_s11 = C2S11.Text
                    C2_H = C2H.Text

                    ' Pairs are i and 26 - i, with point 13 alone on the axis at depth c1 - s11.
                    ' As in Case 3, the bottom line is open between half-widths B3/2 and the
                    ' inside climbs to depth c1. Here, though, the top edge of width B1 first
                    ' drops by c2 and then steps inward.
                    ReDim punti_sezione(25)
                    punti_sezione(1).X = 0
                    punti_sezione(1).Y = 0
                    punti_sezione(25).X = 0
                    punti_sezione(25).Y = 0
                    punti_sezione(2).X = -C2_B1 / 2
                    punti_sezione(2).Y = 0
                    punti_sezione(24).X = +C2_B1 / 2
                    punti_sezione(24).Y = 0
                    punti_sezione(3).X = -C2_B1 / 2
                    punti_sezione(3).Y = -C2_c2
                    punti_sezione(23).X = +C2_B1 / 2
                    punti_sezione(23).Y = -C2_c2
                    ' Points 4 and 5 move inward as they go down. The half-width is B1/2 - s5 at
                    ' depth c2 + s6, then B1/2 - s5 - s3 at depth c2 + s6 + s4.
                    punti_sezione(4).X = -(C2_B1 / 2 - C2_s5)
                    punti_sezione(4).Y = -(C2_c2 + C2_s6)
                    punti_sezione(22).X = C2_B1 / 2 - C2_s5
                    punti_sezione(22).Y = -(C2_c2 + C2_s6)
                    punti_sezione(5).X = -(C2_B1 / 2 - C2_s5 - C2_s3)
                    punti_sezione(5).Y = -(C2_c2 + C2_s6 + C2_s4)
                    punti_sezione(21).X = +(C2_B1 / 2 - C2_s5 - C2_s3)
                    punti_sezione(21).Y = -(C2_c2 + C2_s6 + C2_s4)
                    ' Points 6 to 8 are measured up from H. The outer half-width B3/2 + B2 holds
                    ' down to H - c3. It is reduced by s9 at H - c3 - s10 and again by s7 at H -
                    ' c3 - s10 - s8.
                    punti_sezione(6).X = -(C2_B3 / 2 + C2_B2 - C2_s9 - C2_s7)
                    punti_sezione(6).Y = -(C2_H - C2_c3 - C2_s10 - C2_s8)
                    punti_sezione(20).X = +(C2_B3 / 2 + C2_B2 - C2_s9 - C2_s7)
                    punti_sezione(20).Y = -(C2_H - C2_c3 - C2_s10 - C2_s8)
                    punti_sezione(7).X = -(C2_B3 / 2 + C2_B2 - C2_s9)
                    punti_sezione(7).Y = -(C2_H - C2_c3 - C2_s10)
                    punti_sezione(19).X = C2_B3 / 2 + C2_B2 - C2_s9
                    punti_sezione(19).Y = -(C2_H - C2_c3 - C2_s10)
                    punti_sezione(8).X = -(C2_B3 / 2 + C2_B2)
                    punti_sezione(8).Y = -(C2_H - C2_c3)
                    punti_sezione(18).X = +(C2_B3 / 2 + C2_B2)
                    punti_sezione(18).Y = -(C2_H - C2_c3)
                    punti_sezione(9).X = -(C2_B3 / 2 + C2_B2)
                    punti_sezione(9).Y = -C2_H
                    punti_sezione(17).X = +(C2_B3 / 2 + C2_B2)
                    punti_sezione(17).Y = -C2_H
                    punti_sezione(10).X = -(C2_B3 / 2)
                    punti_sezione(10).Y = -C2_H
                    punti_sezione(16).X = C2_B3 / 2
                    punti_sezione(16).Y = -C2_H
                    punti_sezione(11).X = -(C2_B4 / 2 + C2_s1)
                    punti_sezione(11).Y = -(C2_c1 + C2_s2)
                    punti_sezione(15).X = +(C2_B4 / 2 + C2_s1)
                    punti_sezione(15).Y = -(C2_c1 + C2_s2)
                    punti_sezione(12).X = -(C2_B4 / 2)
                    punti_sezione(12).Y = -C2_c1
                    punti_sezione(14).X = +(C2_B4 / 2)
                    punti_sezione(14).Y = -C2_c1
                    punti_sezione(13).X = 0
                    punti_sezione(13).Y = -(C2_c1 - C2_s11)

                Case 5 'TRAVE 1
                    T1_B1 = T1B1.Text
                    T1_B2 = T1B2.Text
                    T1_B3 = T1B3.Text
                    T1_c1 = T1c1.Text
                    T1_s1 = T1s1.Text
                    T1_s2 = T1s2.Text
                    T1_s3 = T1s3.Text
                    T1_H = T1H.Text
                    ' Pairs are i and 13 - i. The top edge is B3 wide and joins straight to width
                    ' B2 at depth H - c1 - s3 - s2. The shape widens by s1 at H - c1 - s3, then a
                    ' bottom block of width B1 spans from H - c1 to H.
                    ReDim punti_sezione(12)
                    punti_sezione(1).X = 0
                    punti_sezione(1).Y = 0
                    punti_sezione(12).X = 0
                    punti_sezione(12).Y = 0
                    punti_sezione(2).X = -T1_B3 / 2
                    punti_sezione(2).Y = 0
                    punti_sezione(11).X = +T1_B3 / 2
                    punti_sezione(11).Y = 0
                    punti_sezione(3).X = -T1_B2 / 2
                    punti_sezione(3).Y = -(T1_H - T1_c1 - T1_s3 - T1_s2)
                    punti_sezione(10).X = T1_B2 / 2
                    punti_sezione(10).Y = -(T1_H - T1_c1 - T1_s3 - T1_s2)
                    punti_sezione(4).X = -(T1_B2 / 2 + T1_s1)
                    punti_sezione(4).Y = -(T1_H - T1_c1 - T1_s3)
                    punti_sezione(9).X = +(T1_B2 / 2 + T1_s1)
                    punti_sezione(9).Y = -(T1_H - T1_c1 - T1_s3)
                    punti_sezione(5).X = -(T1_B1 / 2)
                    punti_sezione(5).Y = -(T1_H - T1_c1)
                    punti_sezione(8).X = T1_B1 / 2
                    punti_sezione(8).Y = -(T1_H - T1_c1)
                    punti_sezione(6).X = -(T1_B1 / 2)
                    punti_sezione(6).Y = -T1_H
                    punti_sezione(7).X = T1_B1 / 2
                    punti_sezione(7).Y = -T1_H

                Case 6 'TRAVE 2
                    T2_B1 = T2B1.Text
                    T2_B2 = T2B2.Text
                    T2_B3 = T2B3.Text
                    T2_c1 = T2c1.Text
                    T2_s1 = T2s1.Text
                    T2_s2 = T2s2.Text
                    T2_s3 = T2s3.Text
                    T2_H = T2H.Text
                    ' Pairs are i and 13 - i. A top block of width B1 and depth c1 narrows through
                    ' half-width B2/2 + s1 at depth c1 + s3 to B2 at depth c1 + s3 + s2. The last
                    ' segment runs straight to width B3 at the bottom H.
                    ReDim punti_sezione(12)
                    punti_sezione(1).X = 0
                    punti_sezione(1).Y = 0
                    punti_sezione(12).X = 0
                    punti_sezione(12).Y = 0
                    punti_sezione(2).X = -T2_B1 / 2
                    punti_sezione(2).Y = 0
                    punti_sezione(11).X = +T2_B1 / 2
                    punti_sezione(11).Y = 0
                    punti_sezione(3).X = -T2_B1 / 2
                    punti_sezione(3).Y = -T2_c1
                    punti_sezione(10).X = +T2_B1 / 2
                    punti_sezione(10).Y = -T2_c1
                    punti_sezione(4).X = -(T2_B2 / 2 + T2_s1)
                    punti_sezione(4).Y = -(T2_c1 + T2_s3)
                    punti_sezione(9).X = T2_B2 / 2 + T2_s1
                    punti_sezione(9).Y = -(T2_c1 + T2_s3)
                    punti_sezione(5).X = -(T2_B2 / 2)
                    punti_sezione(5).Y = -(T2_c1 + T2_s3 + T2_s2)
                    punti_sezione(8).X = +(T2_B2 / 2)
                    punti_sezione(8).Y = -(T2_c1 + T2_s3 + T2_s2)
                    punti_sezione(6).X = -(T2_B3 / 2)
                    punti_sezione(6).Y = -T2_H
                    punti_sezione(7).X = +(T2_B3 / 2)
                    punti_sezione(7).Y = -T2_H

            End Select

        Catch ex As Exception
            ' Every exception raised in the branches ends here. The dialog is shown and the method
            ' returns without rethrowing, so the caller gets no other sign of the failure.
            MessageBox.Show("Errore nella tabella delle coordinate. Controllare i valori inseriti.", "Coordinate della sezione", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try


    End Sub


End Class
