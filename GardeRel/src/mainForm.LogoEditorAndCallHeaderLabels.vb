Imports Microsoft.VisualBasic.Strings
Imports System.Drawing.Imaging
Imports System.Net.Sockets
Imports System.Runtime.InteropServices.Marshal
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Timers
Imports Microsoft.Win32


Partial Public Class mainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents lets handlers in this class attach with Handles clauses. Assigning another
    ''' control to one of these fields moves those handlers to the new control and detaches them
    ''' from the old one.
    ''' </summary>
    Friend WithEvents ImageOpenFileDialog As System.Windows.Forms.OpenFileDialog
    ''' <summary>
    ''' Both picture boxes, like every field here, start as Nothing and only become usable once
    ''' something assigns them; touching a member before that throws NullReferenceException.
    ''' </summary>
    Friend WithEvents PBSelectVertical As System.Windows.Forms.PictureBox
    Friend WithEvents PBSelectHorizontal As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' A CheckBox keeps its Checked state on its own and never clears a sibling, so if these four
    ''' options must exclude one another, handler code has to enforce that.
    ''' </summary>
    Friend WithEvents CBLogoTextSmall As System.Windows.Forms.CheckBox
    Friend WithEvents CBPaint As System.Windows.Forms.CheckBox
    Friend WithEvents CBErase As System.Windows.Forms.CheckBox
    Friend WithEvents CBHome As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Friend access lets any code in the same assembly reach these buttons, not only this form.
    ''' </summary>
    Friend WithEvents BuUploadLogo As System.Windows.Forms.Button
    Friend WithEvents BuDowloadLogo As System.Windows.Forms.Button
    ''' <summary>
    ''' Setting Value outside the bar's Minimum to Maximum range throws ArgumentOutOfRangeException,
    ''' so a progress figure must be clamped first; with the default range of 0 to 100, a value of
    ''' 101 fails.
    ''' </summary>
    Friend WithEvents ProgBarLogo As System.Windows.Forms.ProgressBar
    ''' <summary>
    ''' PowerPacks shapes are not ordinary controls. They show only while a ShapeContainer holds
    ''' them, so the rectangles below need this container as their parent.
    ''' </summary>
    Friend WithEvents ShapeContainer3 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    ''' <summary>
    ''' The rectangles are declared in the order 1, 10, 9 down to 2; field declaration order has no
    ''' effect at runtime, so nothing may rely on it.
    ''' </summary>
    Friend WithEvents RectangleShape1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape10 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape9 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape8 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape7 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape6 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape5 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape4 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape3 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape2 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    ''' <summary>
    ''' Each label field must keep its exact name: a Handles clause naming a removed or renamed
    ''' WithEvents field stops the class from compiling.
    ''' </summary>
    Friend WithEvents LBDIV2No0 As System.Windows.Forms.Label
    ''' <summary>
    ''' Labels are tied into sets by their numeric suffix, so each suffix behaves like one row of
    ''' related fields.
    ''' </summary>
    Friend WithEvents LBDIV3No0 As System.Windows.Forms.Label
    Friend WithEvents LBDIV3No3 As System.Windows.Forms.Label
    Friend WithEvents LBDIV1No3 As System.Windows.Forms.Label
    Friend WithEvents LBDIV2No3 As System.Windows.Forms.Label
    Friend WithEvents LBID3 As System.Windows.Forms.Label
    Friend WithEvents LBTimeBand3 As System.Windows.Forms.Label
    Friend WithEvents LBTELE3 As System.Windows.Forms.Label
    Friend WithEvents LBDTO3 As System.Windows.Forms.Label
    Friend WithEvents LBAPT3 As System.Windows.Forms.Label
    Friend WithEvents LBCODE3 As System.Windows.Forms.Label
    Friend WithEvents LBNAME3 As System.Windows.Forms.Label
    Friend WithEvents LBDIV3No2 As System.Windows.Forms.Label
    Friend WithEvents LBDIV1No2 As System.Windows.Forms.Label
    Friend WithEvents LBDIV2No2 As System.Windows.Forms.Label
    Friend WithEvents LBID2 As System.Windows.Forms.Label
    Friend WithEvents LBTimeBand2 As System.Windows.Forms.Label
    Friend WithEvents LBTELE2 As System.Windows.Forms.Label
    Friend WithEvents LBDTO2 As System.Windows.Forms.Label
    Friend WithEvents LBAPT2 As System.Windows.Forms.Label
    Friend WithEvents LBCODE2 As System.Windows.Forms.Label
    Friend WithEvents LBNAME2 As System.Windows.Forms.Label
    Friend WithEvents LBDIV3No1 As System.Windows.Forms.Label
    Friend WithEvents LBDIV1No1 As System.Windows.Forms.Label
    Friend WithEvents LBDIV2No1 As System.Windows.Forms.Label
    ''' <summary>
    ''' The labels are separate fields rather than an array, so code that fills a set must name each
    ''' field or find it another way; a loop counter running 1 to 3 cannot pick LBNAME1, LBNAME2 and
    ''' LBNAME3 directly.
    ''' </summary>
    Friend WithEvents LBID1 As System.Windows.Forms.Label
    Friend WithEvents LBTimeBand1 As System.Windows.Forms.Label
    Friend WithEvents LBTELE1 As System.Windows.Forms.Label
    Friend WithEvents LBDTO1 As System.Windows.Forms.Label
    Friend WithEvents LBAPT1 As System.Windows.Forms.Label
    Friend WithEvents LBCODE1 As System.Windows.Forms.Label
    Friend WithEvents LBNAME1 As System.Windows.Forms.Label
    ''' <summary>
    ''' Sets 9 and 8 list their members in a different order than sets 1 to 3; as with the
    ''' rectangles, that order has no runtime meaning.
    ''' </summary>
    Friend WithEvents LBDIV3No9 As System.Windows.Forms.Label
    Friend WithEvents LBTELE9 As System.Windows.Forms.Label
    Friend WithEvents LBNAME9 As System.Windows.Forms.Label
    Friend WithEvents LBDIV2No9 As System.Windows.Forms.Label
    Friend WithEvents LBCODE9 As System.Windows.Forms.Label
    Friend WithEvents LBID9 As System.Windows.Forms.Label
    Friend WithEvents LBAPT9 As System.Windows.Forms.Label
    Friend WithEvents LBTimeBand9 As System.Windows.Forms.Label
    Friend WithEvents LBDTO9 As System.Windows.Forms.Label
    Friend WithEvents LBDIV1No9 As System.Windows.Forms.Label
    ''' <summary>
    ''' No grouping object holds a set, so hiding or clearing one, such as suffix 8, takes a
    ''' separate statement for each of its labels.
    ''' </summary>
    Friend WithEvents LBDIV3No8 As System.Windows.Forms.Label
    Friend WithEvents LBTELE8 As System.Windows.Forms.Label
    Friend WithEvents LBNAME8 As System.Windows.Forms.Label
    Friend WithEvents LBDIV2No8 As System.Windows.Forms.Label
    Friend WithEvents LBCODE8 As System.Windows.Forms.Label
    Friend WithEvents LBID8 As System.Windows.Forms.Label
    Friend WithEvents LBAPT8 As System.Windows.Forms.Label
End Class
