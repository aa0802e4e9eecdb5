' Designer-generated partial form class that declares this window's controls and manages their
' lifetime. The constructor builds the controls through InitializeComponent, and Dispose releases
' the designer's component container before the base Form cleans up. Each control field is
' declared WithEvents, so event handlers can attach to it with Handles clauses.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class MainFrm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every control field stays Nothing until InitializeComponent assigns it, so any setup that
    ''' touches them must come after that call.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The container is released only on an explicit Dispose (disposing True), not during
            ' finalization, and it may be Nothing if no container-owned components were created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placed in Finally so the base Form still disposes its window handle even if
            ' releasing the container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Assigning a new object to any of these WithEvents fields moves its Handles-bound event
    ''' handlers from the old instance to the new one.
    ''' </summary>
    Friend WithEvents pb_w24_y10 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_w31_y41 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_w30_y40 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_w05_y19 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_w46_y36 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_w47_y37 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_w48_y38 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_w29_y39 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_w23_y09 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_w32_y42 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_w59_y53 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_w06_y20 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_w45_y35 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_w50_y56 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_w49_y55 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_w60_y54 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_w22_y08 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_w33_y43 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_w58_y52 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_w07_y21 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_w44_y34 As System.Windows.Forms.PictureBox
    Friend WithEvents enter_pawns As System.Windows.Forms.PictureBox
    Friend WithEvents home_focus_kader As System.Windows.Forms.PictureBox
    Friend WithEvents highlight As System.Windows.Forms.PictureBox
    Friend WithEvents RulesOfTheGameToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents white_bear As System.Windows.Forms.PictureBox
    Friend WithEvents green_bear As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Friend scope lets other code in the same assembly read or replace these controls directly.
    ''' </summary>
    Friend WithEvents chk_show_paths As System.Windows.Forms.CheckBox
End Class
