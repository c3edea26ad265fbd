' Declares the controls of a calendar form as public WithEvents fields, so event handlers written
' with Handles clauses attach to whatever control object each field currently holds. Most controls
' come in sets numbered 1 to 7: a text box, a picture box and five kinds of label. The Line1
' labels run from 0 to 3, and a single Windows Forms timer sits among them. Assigning a new
' control to one of these fields moves its Handles-based handlers to the new object.
Namespace KalendarSpace
Partial Public Class frmKalendar
    Inherits Form

#Region "Properties"
    ''' <summary>
    ''' picP and picZ are single picture boxes that belong to none of the numbered sets.
    ''' </summary>
    Public WithEvents picP As PictureBox
    Public WithEvents picZ As PictureBox
    Public WithEvents lblTyden As Label
    Public WithEvents lblRok As Label
    Public WithEvents lblHlavniNadpis As Label
    Public WithEvents lblUpominkyNadpis As Label
    Public WithEvents lblNarozeninyNadpis As Label
    Public WithEvents lblDenNadpis As Label
    ''' <summary>
    ''' Controls that belong together share a numeric suffix, for example _txtPoznamky_3, _picS_3
    ''' and _lblDen_3, so keep suffixes aligned when adding or renaming controls.
    ''' </summary>
    Public WithEvents _txtPoznamky_7 As TextBox
    Public WithEvents _txtPoznamky_6 As TextBox
    Public WithEvents _txtPoznamky_5 As TextBox
    Public WithEvents _txtPoznamky_4 As TextBox
    Public WithEvents _txtPoznamky_3 As TextBox
    Public WithEvents _txtPoznamky_2 As TextBox
    Public WithEvents _txtPoznamky_1 As TextBox
    Public WithEvents _picS_7 As PictureBox
    Public WithEvents _picS_6 As PictureBox
    Public WithEvents _picS_5 As PictureBox
    Public WithEvents _picS_4 As PictureBox
    Public WithEvents _picS_3 As PictureBox
    Public WithEvents _picS_2 As PictureBox
    Public WithEvents _picS_1 As PictureBox
    ''' <summary>
    ''' _lblDnyvTydnu_1 is declared apart from _2 to _7 further down, but declaration order does not
    ''' change which numbered set it belongs to.
    ''' </summary>
    Public WithEvents _lblDnyvTydnu_1 As Label
    Public WithEvents _lblSvatky_7 As Label
    Public WithEvents _lblSvatky_6 As Label
    Public WithEvents _lblSvatky_5 As Label
    Public WithEvents _lblSvatky_4 As Label
    Public WithEvents _lblSvatky_3 As Label
    Public WithEvents _lblSvatky_2 As Label
    Public WithEvents _lblSvatky_1 As Label
    Public WithEvents _lblNarozeniny_7 As Label
    Public WithEvents _lblNarozeniny_6 As Label
    Public WithEvents _lblNarozeniny_5 As Label
    Public WithEvents _lblNarozeniny_4 As Label
    Public WithEvents _lblNarozeniny_3 As Label
    Public WithEvents _lblNarozeniny_2 As Label
    Public WithEvents _lblNarozeniny_1 As Label
    Public WithEvents _lblJmeniny_7 As Label
    Public WithEvents _lblJmeniny_6 As Label
    Public WithEvents _lblJmeniny_5 As Label
    Public WithEvents _lblJmeniny_4 As Label
    Public WithEvents _lblJmeniny_3 As Label
    Public WithEvents _lblJmeniny_2 As Label
    Public WithEvents _lblJmeniny_1 As Label
    Public WithEvents _lblDnyvTydnu_7 As Label
    Public WithEvents _lblDnyvTydnu_6 As Label
    Public WithEvents _lblDnyvTydnu_5 As Label
    Public WithEvents _lblDnyvTydnu_4 As Label
    Public WithEvents _lblDnyvTydnu_3 As Label
    Public WithEvents _lblDnyvTydnu_2 As Label
    Public WithEvents _lblDen_7 As Label
    Public WithEvents _lblDen_6 As Label
    Public WithEvents _lblDen_5 As Label
    Public WithEvents _lblDen_4 As Label
    Public WithEvents _lblDen_3 As Label
    Public WithEvents _lblDen_2 As Label
    Public WithEvents _lblDen_1 As Label
    ''' <summary>
    ''' The timer is qualified as System.Windows.Forms.Timer, which raises Tick on the UI thread,
    ''' unlike System.Timers.Timer or System.Threading.Timer.
    ''' </summary>
    Public WithEvents timZJS As System.Windows.Forms.Timer
    ''' <summary>
    ''' The four Line1 labels are numbered from 0 rather than 1 and are declared out of numeric
    ''' order.
    ''' </summary>
    Public WithEvents _Line1_1 As Label
    Public WithEvents _Line1_3 As Label
    Public WithEvents _Line1_2 As Label
    Public WithEvents _Line1_0 As Label
#End Region
End Class
End Namespace
