Partial Public Class MainFrm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each square gets the same three handlers. Each one passes sender and e on unchanged to a
    ''' shared routine, so every square behaves alike and the routine tells squares apart by sender
    ''' alone. A new square needs its own set of three here, or its name added to an existing
    ''' Handles clause; without them it ignores the pointer.
    ''' </summary>
    Private Sub pb_w18_y04_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_w18_y04.MouseDown
        ' MouseDown fires as soon as any mouse button is pressed, before any Click, so the move
        ' logic runs even if the button is later released over another square. No button is
        ' filtered here, so any check on e.Button has to happen inside DoBoardMouseDown.
        DoBoardMouseDown(sender, e)

    End Sub
    ''' <summary>
    ''' Enter and Leave carry only EventArgs, with no pointer position or button state, so the
    ''' shared routines can learn nothing from them beyond which square sent them.
    ''' </summary>
    Private Sub pb_w18_y04MouseEnter(sender As Object, e As EventArgs) Handles pb_w18_y04.MouseEnter
        ' MouseEnter is raised once as the pointer crosses into the square, not on each movement
        ' inside it. No MouseMove handler is bound here, so where the pointer sits within a square
        ' never reaches the shared routines.
        DoBoardMouseEnter(sender, e)

    End Sub
    ''' <summary>
    ''' Handles binds this method to a control declared WithEvents in the other part of this partial
    ''' class. If that control is renamed without updating the clause, the file no longer compiles.
    ''' </summary>
    Private Sub pb_w18_y04MouseLeave(sender As Object, e As EventArgs) Handles pb_w18_y04.MouseLeave
        ' Leave is also raised when the pointer moves onto another control drawn over the square.
        ' A square can therefore report a leave while the pointer is still within its rectangle,
        ' and the covering control gets the next events instead.
        DoBoardMouseLeave(sender, e)

    End Sub

    ''' <summary>
    ''' The order of these handler groups in the file has no effect on delivery; each method is
    ''' reached only through its Handles clause.
    ''' </summary>
    Private Sub pb_w17_y03_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_w17_y03.MouseDown
        ' sender arrives typed as Object, so the shared routine must treat it as a control, by
        ' cast or late binding, before it reads its name, image or position. Nothing here catches,
        ' so an error thrown in that routine leaves through this event to the application's
        ' unhandled-exception handling.
        DoBoardMouseDown(sender, e)

    End Sub
    ''' <summary>
    ''' Handles wiring follows the WithEvents field. Whenever a control is assigned to pb_w17_y03,
    ''' these handlers attach to it and detach from the one held before, so replacing the square in
    ''' code keeps it live while the old control falls silent.
    ''' </summary>
    Private Sub pb_w17_y03MouseEnter(sender As Object, e As EventArgs) Handles pb_w17_y03.MouseEnter
        DoBoardMouseEnter(sender, e)

    End Sub
    ''' <summary>
    ''' A square whose Enabled or Visible is False raises none of these mouse events. Switching
    ''' those properties is enough to take a square out of pointer handling without touching its
    ''' Handles clauses.
    ''' </summary>
    Private Sub pb_w17_y03MouseLeave(sender As Object, e As EventArgs) Handles pb_w17_y03.MouseLeave
        DoBoardMouseLeave(sender, e)

    End Sub

    Private Sub pb_w16_y02_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_w16_y02.MouseDown
        DoBoardMouseDown(sender, e)

    End Sub
    Private Sub pb_w16_y02MouseEnter(sender As Object, e As EventArgs) Handles pb_w16_y02.MouseEnter
        DoBoardMouseEnter(sender, e)

    End Sub
    Private Sub pb_w16_y02MouseLeave(sender As Object, e As EventArgs) Handles pb_w16_y02.MouseLeave
        DoBoardMouseLeave(sender, e)

    End Sub


    Private Sub pb_w11_y25_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_w11_y25.MouseDown
        DoBoardMouseDown(sender, e)

    End Sub
    ''' <summary>
    ''' Visual Basic would accept this handler with both parameters dropped. The shared routine
    ''' needs sender to know which square was entered, though, so the parameter list has to stay as
    ''' it is.
    ''' </summary>
    Private Sub pb_w11_y25MouseEnter(sender As Object, e As EventArgs) Handles pb_w11_y25.MouseEnter
        DoBoardMouseEnter(sender, e)

    End Sub
    Private Sub pb_w11_y25MouseLeave(sender As Object, e As EventArgs) Handles pb_w11_y25.MouseLeave
        DoBoardMouseLeave(sender, e)

    End Sub


    ''' <summary>
    ''' The MouseEventArgs passed on holds X and Y relative to this square's own client area, not
    ''' the form. A routine that needs form or board coordinates has to add the square's Location
    ''' itself.
    ''' </summary>
    Private Sub pb_w12_y26_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_w12_y26.MouseDown
        DoBoardMouseDown(sender, e)

    End Sub
    Private Sub pb_w12_y26MouseEnter(sender As Object, e As EventArgs) Handles pb_w12_y26.MouseEnter
        DoBoardMouseEnter(sender, e)

    End Sub
    Private Sub pb_w12_y26MouseLeave(sender As Object, e As EventArgs) Handles pb_w12_y26.MouseLeave
        ' Moving straight from one square to the next yields a Leave call with the old square as
        ' sender and an Enter call with the new one. Each is a separate event, and nothing here
        ' links the pair.
        DoBoardMouseLeave(sender, e)

    End Sub


    Private Sub pb_w13_y27_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_w13_y27.MouseDown
        DoBoardMouseDown(sender, e)

    End Sub
    Private Sub pb_w13_y27MouseEnter(sender As Object, e As EventArgs) Handles pb_w13_y27.MouseEnter
        DoBoardMouseEnter(sender, e)

    End Sub
    Private Sub pb_w13_y27MouseLeave(sender As Object, e As EventArgs) Handles pb_w13_y27.MouseLeave
        DoBoardMouseLeave(sender, e)

    End Sub


    ''' <summary>
    ''' The unqualified name resolves to a MainFrm member if one exists, and otherwise to a module
    ''' member in scope. The clicks part calls MainMod.DoBoardMouseDown explicitly, so a method of
    ''' the same name added to MainFrm would send the two parts of the class to different routines.
    ''' </summary>
    Private Sub pb_w14_y28_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_w14_y28.MouseDown
        DoBoardMouseDown(sender, e)

    End Sub
    Private Sub pb_w14_y28MouseEnter(sender As Object, e As EventArgs) Handles pb_w14_y28.MouseEnter
        DoBoardMouseEnter(sender, e)

    End Sub
    Private Sub pb_w14_y28MouseLeave(sender As Object, e As EventArgs) Handles pb_w14_y28.MouseLeave
        DoBoardMouseLeave(sender, e)

    End Sub


    ''' <summary>
    ''' pb_w01_y15 and pb_w28_y14 have their trios in the clicks part instead of here. A square's
    ''' trio belongs in one place only, because two Handles clauses on the same event both run and
    ''' enter the shared routine twice per press or hover.
    ''' </summary>
    Private Sub pb_w15_y01_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_w15_y01.MouseDown
        DoBoardMouseDown(sender, e)

    End Sub
    Private Sub pb_w15_y01MouseEnter(sender As Object, e As EventArgs) Handles pb_w15_y01.MouseEnter
        DoBoardMouseEnter(sender, e)

    End Sub
    Private Sub pb_w15_y01MouseLeave(sender As Object, e As EventArgs) Handles pb_w15_y01.MouseLeave
        DoBoardMouseLeave(sender, e)

    End Sub


    Private Sub pb_w21_y07_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_w21_y07.MouseDown
        DoBoardMouseDown(sender, e)

    End Sub
    Private Sub pb_w21_y07MouseEnter(sender As Object, e As EventArgs) Handles pb_w21_y07.MouseEnter
        DoBoardMouseEnter(sender, e)

    End Sub
    Private Sub pb_w21_y07MouseLeave(sender As Object, e As EventArgs) Handles pb_w21_y07.MouseLeave
        DoBoardMouseLeave(sender, e)

    End Sub


    ''' <summary>
    ''' These handlers are Private, so code outside MainFrm cannot raise a square's behaviour
    ''' through them. It has to call the shared routine with the square as sender to get the same
    ''' effect.
    ''' </summary>
    Private Sub pb_w34_y44_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_w34_y44.MouseDown
        DoBoardMouseDown(sender, e)

    End Sub
    Private Sub pb_w34_y44MouseEnter(sender As Object, e As EventArgs) Handles pb_w34_y44.MouseEnter
        DoBoardMouseEnter(sender, e)

    End Sub
    Private Sub pb_w34_y44MouseLeave(sender As Object, e As EventArgs) Handles pb_w34_y44.MouseLeave
        DoBoardMouseLeave(sender, e)

    End Sub


    Private Sub pb_w57_y51_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_w57_y51.MouseDown
        DoBoardMouseDown(sender, e)

    End Sub
    Private Sub pb_w57_y51MouseEnter(sender As Object, e As EventArgs) Handles pb_w57_y51.MouseEnter
        DoBoardMouseEnter(sender, e)

    End Sub
    Private Sub pb_w57_y51MouseLeave(sender As Object, e As EventArgs) Handles pb_w57_y51.MouseLeave
        DoBoardMouseLeave(sender, e)

    End Sub


    Private Sub pb_w08_y22_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_w08_y22.MouseDown
        DoBoardMouseDown(sender, e)

    End Sub
    Private Sub pb_w08_y22MouseEnter(sender As Object, e As EventArgs) Handles pb_w08_y22.MouseEnter
        DoBoardMouseEnter(sender, e)

    End Sub
    Private Sub pb_w08_y22MouseLeave(sender As Object, e As EventArgs) Handles pb_w08_y22.MouseLeave
        DoBoardMouseLeave(sender, e)

    End Sub


    ''' <summary>
    ''' A double-click raises MouseDown for each of its two presses. DoBoardMouseDown can therefore
    ''' be entered twice in quick succession with the same sender, and it has to cope with the
    ''' second press arriving right after the first.
    ''' </summary>
    Private Sub pb_w43_y33_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_w43_y33.MouseDown
        DoBoardMouseDown(sender, e)

    End Sub
    Private Sub pb_w43_y33MouseEnter(sender As Object, e As EventArgs) Handles pb_w43_y33.MouseEnter
        DoBoardMouseEnter(sender, e)

    End Sub
    Private Sub pb_w43_y33MouseLeave(sender As Object, e As EventArgs) Handles pb_w43_y33.MouseLeave
        DoBoardMouseLeave(sender, e)

    End Sub

    Private Sub pb_w52_y58_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_w52_y58.MouseDown
        DoBoardMouseDown(sender, e)

    End Sub
    Private Sub pb_w52_y58MouseEnter(sender As Object, e As EventArgs) Handles pb_w52_y58.MouseEnter
        DoBoardMouseEnter(sender, e)

    End Sub
    Private Sub pb_w52_y58MouseLeave(sender As Object, e As EventArgs) Handles pb_w52_y58.MouseLeave
        DoBoardMouseLeave(sender, e)

    End Sub


    ''' <summary>
    ''' pb_w00_y61 and pb_w00_y62 are separate controls whose names differ in one digit. Each must
    ''' keep its own Handles clauses, or one of the two squares stops responding.
    ''' </summary>
    Private Sub pb_w00_y61_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_w00_y61.MouseDown
        DoBoardMouseDown(sender, e)

    End Sub
    Private Sub pb_w00_y61MouseEnter(sender As Object, e As EventArgs) Handles pb_w00_y61.MouseEnter
        DoBoardMouseEnter(sender, e)

    End Sub
    Private Sub pb_w00_y61MouseLeave(sender As Object, e As EventArgs) Handles pb_w00_y61.MouseLeave
        DoBoardMouseLeave(sender, e)

    End Sub


    ''' <summary>
    ''' Where focus_kader or vink lies on top of a square, a press over that spot goes to their own
    ''' MouseDown handlers in the clicks part. Those call DoBoardCellClick with Nothing as e, and
    ''' this routine is not reached.
    ''' </summary>
    Private Sub pb_w62_y00_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_w62_y00.MouseDown
        DoBoardMouseDown(sender, e)

    End Sub
    Private Sub pb_w62_y00MouseEnter(sender As Object, e As EventArgs) Handles pb_w62_y00.MouseEnter
        DoBoardMouseEnter(sender, e)

    End Sub
    Private Sub pb_w62_y00MouseLeave(sender As Object, e As EventArgs) Handles pb_w62_y00.MouseLeave
        DoBoardMouseLeave(sender, e)

    End Sub


    Private Sub pb_w22_y08_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_w22_y08.MouseDown
        DoBoardMouseDown(sender, e)

    End Sub
    Private Sub pb_w22_y08MouseEnter(sender As Object, e As EventArgs) Handles pb_w22_y08.MouseEnter
        DoBoardMouseEnter(sender, e)

    End Sub
    Private Sub pb_w22_y08MouseLeave(sender As Object, e As EventArgs) Handles pb_w22_y08.MouseLeave
        DoBoardMouseLeave(sender, e)

    End Sub


    Private Sub pb_w33_y43_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_w33_y43.MouseDown
        DoBoardMouseDown(sender, e)

    End Sub
    Private Sub pb_w33_y43MouseEnter(sender As Object, e As EventArgs) Handles pb_w33_y43.MouseEnter
        DoBoardMouseEnter(sender, e)

    End Sub
    Private Sub pb_w33_y43MouseLeave(sender As Object, e As EventArgs) Handles pb_w33_y43.MouseLeave
        DoBoardMouseLeave(sender, e)

    End Sub


    Private Sub pb_w58_y52_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_w58_y52.MouseDown
        DoBoardMouseDown(sender, e)

    End Sub
    Private Sub pb_w58_y52MouseEnter(sender As Object, e As EventArgs) Handles pb_w58_y52.MouseEnter
        DoBoardMouseEnter(sender, e)

    End Sub
    Private Sub pb_w58_y52MouseLeave(sender As Object, e As EventArgs) Handles pb_w58_y52.MouseLeave
        DoBoardMouseLeave(sender, e)

    End Sub


    Private Sub pb_w07_y21_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_w07_y21.MouseDown
        DoBoardMouseDown(sender, e)

    End Sub
    Private Sub pb_w07_y21MouseEnter(sender As Object, e As EventArgs) Handles pb_w07_y21.MouseEnter
        DoBoardMouseEnter(sender, e)

    End Sub
    Private Sub pb_w07_y21MouseLeave(sender As Object, e As EventArgs) Handles pb_w07_y21.MouseLeave
        DoBoardMouseLeave(sender, e)

    End Sub


    ''' <summary>
    ''' Method names must stay unique across the whole partial class, including the clicks part,
    ''' which already holds pb_w44_y34_Click for this square. A copied trio that keeps a name
    ''' already in use does not compile.
    ''' </summary>
    Private Sub pb_w44_y34_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_w44_y34.MouseDown
        DoBoardMouseDown(sender, e)

    End Sub
    Private Sub pb_w44_y34MouseEnter(sender As Object, e As EventArgs) Handles pb_w44_y34.MouseEnter
        DoBoardMouseEnter(sender, e)

    End Sub
    Private Sub pb_w44_y34MouseLeave(sender As Object, e As EventArgs) Handles pb_w44_y34.MouseLeave
        DoBoardMouseLeave(sender, e)

    End Sub


    Private Sub pb_w51_y57_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_w51_y57.MouseDown
        DoBoardMouseDown(sender, e)

    End Sub
    Private Sub pb_w51_y57MouseEnter(sender As Object, e As EventArgs) Handles pb_w51_y57.MouseEnter
        DoBoardMouseEnter(sender, e)

    End Sub
    Private Sub pb_w51_y57MouseLeave(sender As Object, e As EventArgs) Handles pb_w51_y57.MouseLeave
        DoBoardMouseLeave(sender, e)

    End Sub


    ''' <summary>
    ''' This square's trio mirrors the one for pb_w00_y61. Keep the two sets distinct rather than
    ''' listing both controls in one Handles clause unless all three events are merged the same way.
    ''' </summary>
    Private Sub pb_w00_y62_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_w00_y62.MouseDown
        DoBoardMouseDown(sender, e)

    End Sub
    Private Sub pb_w00_y62MouseEnter(sender As Object, e As EventArgs) Handles pb_w00_y62.MouseEnter
        DoBoardMouseEnter(sender, e)

    End Sub
    Private Sub pb_w00_y62MouseLeave(sender As Object, e As EventArgs) Handles pb_w00_y62.MouseLeave
        DoBoardMouseLeave(sender, e)

    End Sub


    ''' <summary>
    ''' pb_w61_y00 and pb_w62_y00 differ in one digit, so a copied handler that keeps the wrong name
    ''' in its Handles clause would send a second set of events to one square and none to the other.
    ''' </summary>
    Private Sub pb_w61_y00_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_w61_y00.MouseDown
        DoBoardMouseDown(sender, e)

    End Sub
    Private Sub pb_w61_y00MouseEnter(sender As Object, e As EventArgs) Handles pb_w61_y00.MouseEnter
        DoBoardMouseEnter(sender, e)

    End Sub
    Private Sub pb_w61_y00MouseLeave(sender As Object, e As EventArgs) Handles pb_w61_y00.MouseLeave
        DoBoardMouseLeave(sender, e)

    End Sub


    Private Sub pb_w23_y09_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_w23_y09.MouseDown
        DoBoardMouseDown(sender, e)

    End Sub
    Private Sub pb_w23_y09MouseEnter(sender As Object, e As EventArgs) Handles pb_w23_y09.MouseEnter
        DoBoardMouseEnter(sender, e)

    End Sub
    Private Sub pb_w23_y09MouseLeave(sender As Object, e As EventArgs) Handles pb_w23_y09.MouseLeave
        DoBoardMouseLeave(sender, e)

    End Sub


    ''' <summary>
    ''' Moving the pointer from a square straight off the window still raises Leave for that square.
    ''' A hover state set by DoBoardMouseEnter is therefore cleared even when the pointer leaves the
    ''' form entirely.
    ''' </summary>
    Private Sub pb_w32_y42_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_w32_y42.MouseDown
        DoBoardMouseDown(sender, e)

    End Sub
    Private Sub pb_w32_y42MouseEnter(sender As Object, e As EventArgs) Handles pb_w32_y42.MouseEnter
        DoBoardMouseEnter(sender, e)

    End Sub
    Private Sub pb_w32_y42MouseLeave(sender As Object, e As EventArgs) Handles pb_w32_y42.MouseLeave
        DoBoardMouseLeave(sender, e)

    End Sub


    Private Sub pb_w59_y53_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_w59_y53.MouseDown
        DoBoardMouseDown(sender, e)

    End Sub
    Private Sub pb_w59_y53MouseEnter(sender As Object, e As EventArgs) Handles pb_w59_y53.MouseEnter
        DoBoardMouseEnter(sender, e)

    End Sub
    Private Sub pb_w59_y53MouseLeave(sender As Object, e As EventArgs) Handles pb_w59_y53.MouseLeave
        DoBoardMouseLeave(sender, e)

    End Sub


    Private Sub pb_w06_y20_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_w06_y20.MouseDown
        DoBoardMouseDown(sender, e)

    End Sub
    Private Sub pb_w06_y20MouseEnter(sender As Object, e As EventArgs) Handles pb_w06_y20.MouseEnter
        DoBoardMouseEnter(sender, e)

    End Sub
    Private Sub pb_w06_y20MouseLeave(sender As Object, e As EventArgs) Handles pb_w06_y20.MouseLeave
        DoBoardMouseLeave(sender, e)

    End Sub


    Private Sub pb_w45_y35_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_w45_y35.MouseDown
        DoBoardMouseDown(sender, e)

    End Sub
    Private Sub pb_w45_y35MouseEnter(sender As Object, e As EventArgs) Handles pb_w45_y35.MouseEnter
        DoBoardMouseEnter(sender, e)

    End Sub
    Private Sub pb_w45_y35MouseLeave(sender As Object, e As EventArgs) Handles pb_w45_y35.MouseLeave
        DoBoardMouseLeave(sender, e)

    End Sub


    Private Sub pb_w50_y56_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_w50_y56.MouseDown
        DoBoardMouseDown(sender, e)

    End Sub
    Private Sub pb_w50_y56MouseEnter(sender As Object, e As EventArgs) Handles pb_w50_y56.MouseEnter
        DoBoardMouseEnter(sender, e)

    End Sub
    Private Sub pb_w50_y56MouseLeave(sender As Object, e As EventArgs) Handles pb_w50_y56.MouseLeave
        DoBoardMouseLeave(sender, e)

    End Sub


    ''' <summary>
    ''' Removing only this MouseDown handler would leave the square's Click binding in place. Clicks
    ''' would still reach DoBoardCellClick, but DoBoardMouseDown would no longer run ahead of them.
    ''' </summary>
    Private Sub pb_w49_y55_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_w49_y55.MouseDown
        DoBoardMouseDown(sender, e)

    End Sub
    Private Sub pb_w49_y55MouseEnter(sender As Object, e As EventArgs) Handles pb_w49_y55.MouseEnter
        DoBoardMouseEnter(sender, e)

    End Sub
    Private Sub pb_w49_y55MouseLeave(sender As Object, e As EventArgs) Handles pb_w49_y55.MouseLeave
        DoBoardMouseLeave(sender, e)

    End Sub


    Private Sub pb_w60_y54_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_w60_y54.MouseDown
        DoBoardMouseDown(sender, e)

    End Sub
    Private Sub pb_w60_y54MouseEnter(sender As Object, e As EventArgs) Handles pb_w60_y54.MouseEnter
        DoBoardMouseEnter(sender, e)

    End Sub
    Private Sub pb_w60_y54MouseLeave(sender As Object, e As EventArgs) Handles pb_w60_y54.MouseLeave
        DoBoardMouseLeave(sender, e)

    End Sub


    Private Sub pb_w24_y10_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_w24_y10.MouseDown
        DoBoardMouseDown(sender, e)

    End Sub
    Private Sub pb_w24_y10MouseEnter(sender As Object, e As EventArgs) Handles pb_w24_y10.MouseEnter
        DoBoardMouseEnter(sender, e)

    End Sub
    Private Sub pb_w24_y10MouseLeave(sender As Object, e As EventArgs) Handles pb_w24_y10.MouseLeave
        DoBoardMouseLeave(sender, e)

    End Sub


    Private Sub pb_w31_y41_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_w31_y41.MouseDown
        DoBoardMouseDown(sender, e)

    End Sub
    Private Sub pb_w31_y41MouseEnter(sender As Object, e As EventArgs) Handles pb_w31_y41.MouseEnter
        DoBoardMouseEnter(sender, e)

    End Sub
    Private Sub pb_w31_y41MouseLeave(sender As Object, e As EventArgs) Handles pb_w31_y41.MouseLeave
        DoBoardMouseLeave(sender, e)

    End Sub


    Private Sub pb_w30_y40_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_w30_y40.MouseDown
        DoBoardMouseDown(sender, e)

    End Sub
    Private Sub pb_w30_y40MouseEnter(sender As Object, e As EventArgs) Handles pb_w30_y40.MouseEnter
        DoBoardMouseEnter(sender, e)

    End Sub
    Private Sub pb_w30_y40MouseLeave(sender As Object, e As EventArgs) Handles pb_w30_y40.MouseLeave
        DoBoardMouseLeave(sender, e)

    End Sub


    ''' <summary>
    ''' Windows Forms raises these events on the UI thread, one handler at a time. A shared routine
    ''' therefore returns before another square's Enter or Leave can start, unless that routine
    ''' pumps messages itself.
    ''' </summary>
    Private Sub pb_w05_y19_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_w05_y19.MouseDown
        DoBoardMouseDown(sender, e)

    End Sub
    Private Sub pb_w05_y19MouseEnter(sender As Object, e As EventArgs) Handles pb_w05_y19.MouseEnter
        DoBoardMouseEnter(sender, e)

    End Sub
    Private Sub pb_w05_y19MouseLeave(sender As Object, e As EventArgs) Handles pb_w05_y19.MouseLeave
        DoBoardMouseLeave(sender, e)

    End Sub


    Private Sub pb_w46_y36_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_w46_y36.MouseDown
        DoBoardMouseDown(sender, e)

    End Sub
    Private Sub pb_w46_y36MouseEnter(sender As Object, e As EventArgs) Handles pb_w46_y36.MouseEnter
        DoBoardMouseEnter(sender, e)

    End Sub
    Private Sub pb_w46_y36MouseLeave(sender As Object, e As EventArgs) Handles pb_w46_y36.MouseLeave
        DoBoardMouseLeave(sender, e)

    End Sub


    Private Sub pb_w47_y37_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_w47_y37.MouseDown
        DoBoardMouseDown(sender, e)

    End Sub
    Private Sub pb_w47_y37MouseEnter(sender As Object, e As EventArgs) Handles pb_w47_y37.MouseEnter
        DoBoardMouseEnter(sender, e)

    End Sub
    Private Sub pb_w47_y37MouseLeave(sender As Object, e As EventArgs) Handles pb_w47_y37.MouseLeave
        DoBoardMouseLeave(sender, e)

    End Sub


    Private Sub pb_w48_y38_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_w48_y38.MouseDown
        DoBoardMouseDown(sender, e)

    End Sub
    Private Sub pb_w48_y38MouseEnter(sender As Object, e As EventArgs) Handles pb_w48_y38.MouseEnter
        DoBoardMouseEnter(sender, e)

    End Sub
    Private Sub pb_w48_y38MouseLeave(sender As Object, e As EventArgs) Handles pb_w48_y38.MouseLeave
        DoBoardMouseLeave(sender, e)

    End Sub


    Private Sub pb_w29_y39_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_w29_y39.MouseDown
        DoBoardMouseDown(sender, e)

    End Sub
    Private Sub pb_w29_y39MouseEnter(sender As Object, e As EventArgs) Handles pb_w29_y39.MouseEnter
        DoBoardMouseEnter(sender, e)

    End Sub
    Private Sub pb_w29_y39MouseLeave(sender As Object, e As EventArgs) Handles pb_w29_y39.MouseLeave
        DoBoardMouseLeave(sender, e)

    End Sub


    ''' <summary>
    ''' For a square bound here, one press first runs DoBoardMouseDown from this handler. Then, if
    ''' the button is released over the same square, it runs DoBoardCellClick from the square's
    ''' Click handler in the clicks part, so the click routine can rely on the mouse-down routine
    ''' having run first.
    ''' </summary>
    Private Sub pb_w25_y11_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_w25_y11.MouseDown
        DoBoardMouseDown(sender, e)

    End Sub
    Private Sub pb_w25_y11MouseEnter(sender As Object, e As EventArgs) Handles pb_w25_y11.MouseEnter
        DoBoardMouseEnter(sender, e)

    End Sub
    Private Sub pb_w25_y11MouseLeave(sender As Object, e As EventArgs) Handles pb_w25_y11.MouseLeave
        DoBoardMouseLeave(sender, e)

    End Sub


    Private Sub pb_w26_y12_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_w26_y12.MouseDown
        DoBoardMouseDown(sender, e)

    End Sub
    Private Sub pb_w26_y12MouseEnter(sender As Object, e As EventArgs) Handles pb_w26_y12.MouseEnter
        DoBoardMouseEnter(sender, e)

    End Sub
    Private Sub pb_w26_y12MouseLeave(sender As Object, e As EventArgs) Handles pb_w26_y12.MouseLeave
        DoBoardMouseLeave(sender, e)

    End Sub


    Private Sub pb_w27_y13_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_w27_y13.MouseDown
        DoBoardMouseDown(sender, e)

    End Sub
    Private Sub pb_w27_y13MouseEnter(sender As Object, e As EventArgs) Handles pb_w27_y13.MouseEnter
        DoBoardMouseEnter(sender, e)

    End Sub
    Private Sub pb_w27_y13MouseLeave(sender As Object, e As EventArgs) Handles pb_w27_y13.MouseLeave
        DoBoardMouseLeave(sender, e)

    End Sub


    Private Sub pb_w04_y18_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_w04_y18.MouseDown
        DoBoardMouseDown(sender, e)

    End Sub
    Private Sub pb_w04_y18MouseEnter(sender As Object, e As EventArgs) Handles pb_w04_y18.MouseEnter
        DoBoardMouseEnter(sender, e)

    End Sub
    Private Sub pb_w04_y18MouseLeave(sender As Object, e As EventArgs) Handles pb_w04_y18.MouseLeave
        DoBoardMouseLeave(sender, e)

    End Sub


    Private Sub pb_w03_y17_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_w03_y17.MouseDown
        DoBoardMouseDown(sender, e)

    End Sub
    Private Sub pb_w03_y17MouseEnter(sender As Object, e As EventArgs) Handles pb_w03_y17.MouseEnter
        DoBoardMouseEnter(sender, e)

    End Sub
    Private Sub pb_w03_y17MouseLeave(sender As Object, e As EventArgs) Handles pb_w03_y17.MouseLeave
        DoBoardMouseLeave(sender, e)

    End Sub
    Private Sub pb_w02_y16_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_w02_y16.MouseDown
        DoBoardMouseDown(sender, e)

    End Sub
    Private Sub pb_w02_y16MouseEnter(sender As Object, e As EventArgs) Handles pb_w02_y16.MouseEnter
        DoBoardMouseEnter(sender, e)

    End Sub
    Private Sub pb_w02_y16MouseLeave(sender As Object, e As EventArgs) Handles pb_w02_y16.MouseLeave
        ' Each Handles clause in this part names exactly one control and one event. sender is
        ' therefore the square in that clause, as pb_w02_y16 is here, and the wrapper adds or
        ' checks nothing before the shared routine runs.
        DoBoardMouseLeave(sender, e)

    End Sub

End Class
