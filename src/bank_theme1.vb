' Defines the bank_theme1 page theme: a set of control skins plus the style sheets that themed
' pages link. Each skin pairs a shared key, built from a control type and a SkinID, with a builder
' method. The builder casts the incoming control to that type and sets its image, colours or
' fonts. The constructor stores one ControlSkin per key in an instance dictionary, which the
' ControlSkins property hands to the base PageTheme. When a page applies the theme, the framework
' finds the entry matching a control's type and SkinID and calls its builder on that control. The
' calendar builder also passes each nested TableItemStyle of the calendar to a small helper, and a
' separate factory class creates theme instances through one shared method.
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls

Namespace ASP
''' <summary>
''' Theme class whose per-instance state is the skin dictionary and the style-sheet list; the only
''' shared state is the key objects and the __initialized flag, and the constructor is
''' deterministic, so every instance registers the same skins.
''' </summary>
<System.Runtime.CompilerServices.CompilerGlobalScope()> _
Public Class bank_theme1
    Inherits System.Web.UI.PageTheme
    #Region "Control Skins"

    ''' <summary>
    ''' Holds one ControlSkin per skin key for this instance, sized for the 21 entries the
    ''' constructor stores; each instance gets its own dictionary even though the keys themselves
    ''' are shared.
    ''' </summary>
    Private __controlSkins As New Collections.Specialized.HybridDictionary(21)

    ''' <summary>
    ''' Shared across all instances: false until the first constructor has registered its skins,
    ''' then true for the rest of the application domain.
    ''' </summary>
    Private Shared __initialized As Boolean


    ''' <summary>
    ''' Skin keys are Shared, so they are built once when the class is first used; CreateSkinKey
    ''' combines the control type with the SkinID, so an Image with SkinID DTPickerCalendar matches
    ''' this key but an ImageButton with the same SkinID does not.
    ''' </summary>
    Private Shared  __BuildImageSkin_DTPickerCalendar_skinKey As Object = System.Web.UI.PageTheme.CreateSkinKey(GetType(System.Web.UI.WebControls.Image), "DTPickerCalendar")
    ''' <summary>
    ''' Casts the incoming control to Image, sets its URL and alternate text, and returns the same
    ''' reference it was given; the cast would throw InvalidCastException for another control type,
    ''' and the constructor registers this builder only under an Image key.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildImageSkin_DTPickerCalendar(ByVal ctrl As System.Web.UI.Control) As System.Web.UI.Control
        Dim __ctrl As System.Web.UI.WebControls.Image = CType(ctrl, System.Web.UI.WebControls.Image)
        ' The leading ~ makes the path application-relative; the Image control resolves it against
        ' the application root, so the skin works from pages in any folder.
        __ctrl.ImageUrl = "~/App_Themes/bank_theme1/Images/DTPickerCalendar.png"
        ' Alternate text is just the SkinID string, as in every image builder here, so a picture
        ' that fails to load shows its skin name.
        __ctrl.AlternateText = "DTPickerCalendar"
        Return __ctrl
    End Function


    ''' <summary>
    ''' Disabled variant of the entry above: same control type, separate SkinID, so a page picks one
    ''' picture or the other through the SkinID it declares.
    ''' </summary>
    Private Shared  __BuildImageSkin_DTPickerCalendarDisabled_skinKey As Object = System.Web.UI.PageTheme.CreateSkinKey(GetType(System.Web.UI.WebControls.Image), "DTPickerCalendarDisabled")
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildImageSkin_DTPickerCalendarDisabled(ByVal ctrl As System.Web.UI.Control) As System.Web.UI.Control
        Dim __ctrl As System.Web.UI.WebControls.Image = CType(ctrl, System.Web.UI.WebControls.Image)
        __ctrl.ImageUrl = "~/App_Themes/bank_theme1/Images/DTPickerCalendarDisabled.png"
        __ctrl.AlternateText = "DTPickerCalendarDisabled"
        Return __ctrl
    End Function


    Private Shared  __BuildImageSkin_DTPickerclose_skinKey As Object = System.Web.UI.PageTheme.CreateSkinKey(GetType(System.Web.UI.WebControls.Image), "DTPickerclose")
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildImageSkin_DTPickerclose(ByVal ctrl As System.Web.UI.Control) As System.Web.UI.Control
        Dim __ctrl As System.Web.UI.WebControls.Image = CType(ctrl, System.Web.UI.WebControls.Image)
        ' This and the next three DTPicker images are GIF files, unlike the PNG files of the two
        ' calendar entries above; the builder only passes the path through, so renaming a file
        ' means editing this string.
        __ctrl.ImageUrl = "~/App_Themes/bank_theme1/Images/DTPickerclose.gif"
        __ctrl.AlternateText = "DTPickerclose"
        Return __ctrl
    End Function


    Private Shared  __BuildImageSkin_DTPickerdrop_skinKey As Object = System.Web.UI.PageTheme.CreateSkinKey(GetType(System.Web.UI.WebControls.Image), "DTPickerdrop")
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildImageSkin_DTPickerdrop(ByVal ctrl As System.Web.UI.Control) As System.Web.UI.Control
        Dim __ctrl As System.Web.UI.WebControls.Image = CType(ctrl, System.Web.UI.WebControls.Image)
        __ctrl.ImageUrl = "~/App_Themes/bank_theme1/Images/DTPickerdrop.gif"
        __ctrl.AlternateText = "DTPickerdrop"
        Return __ctrl
    End Function


    Private Shared  __BuildImageSkin_DTPickerleft_skinKey As Object = System.Web.UI.PageTheme.CreateSkinKey(GetType(System.Web.UI.WebControls.Image), "DTPickerleft")
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildImageSkin_DTPickerleft(ByVal ctrl As System.Web.UI.Control) As System.Web.UI.Control
        Dim __ctrl As System.Web.UI.WebControls.Image = CType(ctrl, System.Web.UI.WebControls.Image)
        __ctrl.ImageUrl = "~/App_Themes/bank_theme1/Images/DTPickerleft.gif"
        __ctrl.AlternateText = "DTPickerleft"
        Return __ctrl
    End Function


    Private Shared  __BuildImageSkin_DTPickerright_skinKey As Object = System.Web.UI.PageTheme.CreateSkinKey(GetType(System.Web.UI.WebControls.Image), "DTPickerright")
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildImageSkin_DTPickerright(ByVal ctrl As System.Web.UI.Control) As System.Web.UI.Control
        Dim __ctrl As System.Web.UI.WebControls.Image = CType(ctrl, System.Web.UI.WebControls.Image)
        __ctrl.ImageUrl = "~/App_Themes/bank_theme1/Images/DTPickerright.gif"
        __ctrl.AlternateText = "DTPickerright"
        Return __ctrl
    End Function


    ''' <summary>
    ''' The grid skins follow the same pattern, and the Disabled entries come as pairs with their
    ''' plain partners that differ only in file name and SkinID.
    ''' </summary>
    Private Shared  __BuildImageSkin_Grid_New_skinKey As Object = System.Web.UI.PageTheme.CreateSkinKey(GetType(System.Web.UI.WebControls.Image), "Grid_New")
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildImageSkin_Grid_New(ByVal ctrl As System.Web.UI.Control) As System.Web.UI.Control
        Dim __ctrl As System.Web.UI.WebControls.Image = CType(ctrl, System.Web.UI.WebControls.Image)
        __ctrl.ImageUrl = "~/App_Themes/bank_theme1/Images/Grid_New.gif"
        __ctrl.AlternateText = "Grid_New"
        Return __ctrl
    End Function


    Private Shared  __BuildImageSkin_Grid_Refresh_skinKey As Object = System.Web.UI.PageTheme.CreateSkinKey(GetType(System.Web.UI.WebControls.Image), "Grid_Refresh")
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildImageSkin_Grid_Refresh(ByVal ctrl As System.Web.UI.Control) As System.Web.UI.Control
        Dim __ctrl As System.Web.UI.WebControls.Image = CType(ctrl, System.Web.UI.WebControls.Image)
        __ctrl.ImageUrl = "~/App_Themes/bank_theme1/Images/Grid_Refresh.gif"
        __ctrl.AlternateText = "Grid_Refresh"
        Return __ctrl
    End Function


    Private Shared  __BuildImageSkin_Grid_RefreshDisabled_skinKey As Object = System.Web.UI.PageTheme.CreateSkinKey(GetType(System.Web.UI.WebControls.Image), "Grid_RefreshDisabled")
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildImageSkin_Grid_RefreshDisabled(ByVal ctrl As System.Web.UI.Control) As System.Web.UI.Control
        Dim __ctrl As System.Web.UI.WebControls.Image = CType(ctrl, System.Web.UI.WebControls.Image)
        __ctrl.ImageUrl = "~/App_Themes/bank_theme1/Images/Grid_RefreshDisabled.gif"
        __ctrl.AlternateText = "Grid_RefreshDisabled"
        Return __ctrl
    End Function


    Private Shared  __BuildImageSkin_grid_select_skinKey As Object = System.Web.UI.PageTheme.CreateSkinKey(GetType(System.Web.UI.WebControls.Image), "grid_select")
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildImageSkin_grid_select(ByVal ctrl As System.Web.UI.Control) As System.Web.UI.Control
        Dim __ctrl As System.Web.UI.WebControls.Image = CType(ctrl, System.Web.UI.WebControls.Image)
        __ctrl.ImageUrl = "~/App_Themes/bank_theme1/Images/grid_select.gif"
        __ctrl.AlternateText = "grid_select"
        Return __ctrl
    End Function


    Private Shared  __BuildImageSkin_Grid_SelectDisabled_skinKey As Object = System.Web.UI.PageTheme.CreateSkinKey(GetType(System.Web.UI.WebControls.Image), "Grid_SelectDisabled")
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildImageSkin_Grid_SelectDisabled(ByVal ctrl As System.Web.UI.Control) As System.Web.UI.Control
        Dim __ctrl As System.Web.UI.WebControls.Image = CType(ctrl, System.Web.UI.WebControls.Image)
        __ctrl.ImageUrl = "~/App_Themes/bank_theme1/Images/Grid_SelectDisabled.gif"
        __ctrl.AlternateText = "Grid_SelectDisabled"
        Return __ctrl
    End Function


    Private Shared  __BuildImageSkin_ImageNotAvailable_skinKey As Object = System.Web.UI.PageTheme.CreateSkinKey(GetType(System.Web.UI.WebControls.Image), "ImageNotAvailable")
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildImageSkin_ImageNotAvailable(ByVal ctrl As System.Web.UI.Control) As System.Web.UI.Control
        Dim __ctrl As System.Web.UI.WebControls.Image = CType(ctrl, System.Web.UI.WebControls.Image)
        ' The only skin here that points at a JPEG; nothing checks that the file exists, so the
        ' extension in the string must match the file on disk.
        __ctrl.ImageUrl = "~/App_Themes/bank_theme1/Images/ImageNotAvailable.jpg"
        __ctrl.AlternateText = "ImageNotAvailable"
        Return __ctrl
    End Function


    ''' <summary>
    ''' This Image key and the ImageButton key further down share the SkinID RecordSelector_Click
    ''' and the same picture; because the control type is part of the key they are separate
    ''' dictionary entries, and one can change without touching the other.
    ''' </summary>
    Private Shared  __BuildImageSkin_RecordSelector_Click_skinKey As Object = System.Web.UI.PageTheme.CreateSkinKey(GetType(System.Web.UI.WebControls.Image), "RecordSelector_Click")
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildImageSkin_RecordSelector_Click(ByVal ctrl As System.Web.UI.Control) As System.Web.UI.Control
        Dim __ctrl As System.Web.UI.WebControls.Image = CType(ctrl, System.Web.UI.WebControls.Image)
        __ctrl.ImageUrl = "~/App_Themes/bank_theme1/Images/RecordSelector_Click.png"
        __ctrl.AlternateText = "RecordSelector_Click"
        Return __ctrl
    End Function


    Private Shared  __BuildImageSkin_RecordSelector_ClickDisabled_skinKey As Object = System.Web.UI.PageTheme.CreateSkinKey(GetType(System.Web.UI.WebControls.Image), "RecordSelector_ClickDisabled")
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildImageSkin_RecordSelector_ClickDisabled(ByVal ctrl As System.Web.UI.Control) As System.Web.UI.Control
        Dim __ctrl As System.Web.UI.WebControls.Image = CType(ctrl, System.Web.UI.WebControls.Image)
        __ctrl.ImageUrl = "~/App_Themes/bank_theme1/Images/RecordSelector_ClickDisabled.png"
        __ctrl.AlternateText = "RecordSelector_ClickDisabled"
        Return __ctrl
    End Function


    ''' <summary>
    ''' top_1 to top_3 are three independent skins, one per image, each chosen by its own SkinID.
    ''' </summary>
    Private Shared  __BuildImageSkin_top_1_skinKey As Object = System.Web.UI.PageTheme.CreateSkinKey(GetType(System.Web.UI.WebControls.Image), "top_1")
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildImageSkin_top_1(ByVal ctrl As System.Web.UI.Control) As System.Web.UI.Control
        Dim __ctrl As System.Web.UI.WebControls.Image = CType(ctrl, System.Web.UI.WebControls.Image)
        __ctrl.ImageUrl = "~/App_Themes/bank_theme1/Images/top_1.gif"
        __ctrl.AlternateText = "top_1"
        Return __ctrl
    End Function


    Private Shared  __BuildImageSkin_top_2_skinKey As Object = System.Web.UI.PageTheme.CreateSkinKey(GetType(System.Web.UI.WebControls.Image), "top_2")
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildImageSkin_top_2(ByVal ctrl As System.Web.UI.Control) As System.Web.UI.Control
        Dim __ctrl As System.Web.UI.WebControls.Image = CType(ctrl, System.Web.UI.WebControls.Image)
        __ctrl.ImageUrl = "~/App_Themes/bank_theme1/Images/top_2.gif"
        __ctrl.AlternateText = "top_2"
        Return __ctrl
    End Function


    Private Shared  __BuildImageSkin_top_3_skinKey As Object = System.Web.UI.PageTheme.CreateSkinKey(GetType(System.Web.UI.WebControls.Image), "top_3")
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildImageSkin_top_3(ByVal ctrl As System.Web.UI.Control) As System.Web.UI.Control
        Dim __ctrl As System.Web.UI.WebControls.Image = CType(ctrl, System.Web.UI.WebControls.Image)
        __ctrl.ImageUrl = "~/App_Themes/bank_theme1/Images/top_3.gif"
        __ctrl.AlternateText = "top_3"
        Return __ctrl
    End Function


    ''' <summary>
    ''' ImageButton also exposes ImageUrl and AlternateText, but it needs its own builder because
    ''' both the cast and the registered control type must be ImageButton.
    ''' </summary>
    Private Shared  __BuildImageButtonSkin_RecordSelector_Click_skinKey As Object = System.Web.UI.PageTheme.CreateSkinKey(GetType(System.Web.UI.WebControls.ImageButton), "RecordSelector_Click")
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildImageButtonSkin_RecordSelector_Click(ByVal ctrl As System.Web.UI.Control) As System.Web.UI.Control
        Dim __ctrl As System.Web.UI.WebControls.ImageButton = CType(ctrl, System.Web.UI.WebControls.ImageButton)
        __ctrl.ImageUrl = "~/App_Themes/bank_theme1/Images/RecordSelector_Click.png"
        __ctrl.AlternateText = "RecordSelector_Click"
        Return __ctrl
    End Function


    ''' <summary>
    ''' Same SkinID and file as the Image Grid_Refresh skin; the distinct control type keeps the two
    ''' keys apart, so the dictionary holds both.
    ''' </summary>
    Private Shared  __BuildImageButtonSkin_Grid_Refresh_skinKey As Object = System.Web.UI.PageTheme.CreateSkinKey(GetType(System.Web.UI.WebControls.ImageButton), "Grid_Refresh")
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildImageButtonSkin_Grid_Refresh(ByVal ctrl As System.Web.UI.Control) As System.Web.UI.Control
        Dim __ctrl As System.Web.UI.WebControls.ImageButton = CType(ctrl, System.Web.UI.WebControls.ImageButton)
        __ctrl.ImageUrl = "~/App_Themes/bank_theme1/Images/Grid_Refresh.gif"
        __ctrl.AlternateText = "Grid_Refresh"
        Return __ctrl
    End Function


    ''' <summary>
    ''' Only the calendar skin sets nested styles: its builder passes the Calendar's own
    ''' TableItemStyle objects to the helpers that follow, and each helper changes the style in
    ''' place rather than returning a new one.
    ''' </summary>
    Private Shared  __BuildCalendarSkin_CalendarView_skinKey As Object = System.Web.UI.PageTheme.CreateSkinKey(GetType(System.Web.UI.WebControls.Calendar), "CalendarView")
    ''' <summary>
    ''' Selected day gets bold white text on the theme's dark blue, 65, 81, 154 in RGB, which is
    ''' #41519A in hex; the same colour reappears as the selector and title background and as the
    ''' other-month text colour.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildCalendarSelectedDayStyle(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)
        ' Each channel must stay within 0 to 255, or FromArgb throws.
        __ctrl.BackColor = System.Drawing.Color.FromArgb(65, 81, 154)
        __ctrl.Font.Bold = true
        __ctrl.ForeColor = System.Drawing.Color.White
        ' Em sizes are relative to the enclosing element's font size, so a cell rendered inside
        ' the calendar's own 0.7em table ends up at 0.7 × 0.7 = 0.49 of the font around the
        ' calendar.
        __ctrl.Font.Size = New System.Web.UI.WebControls.FontUnit(New System.Web.UI.WebControls.Unit(0.7!, System.Web.UI.WebControls.UnitType.Em))
    End Sub


    ''' <summary>
    ''' Selector cells share the dark blue background but set no fore colour of their own.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildCalendarSelectorStyle(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)
        __ctrl.BackColor = System.Drawing.Color.FromArgb(65, 81, 154)
        __ctrl.Font.Size = New System.Web.UI.WebControls.FontUnit(New System.Web.UI.WebControls.Unit(0.7!, System.Web.UI.WebControls.UnitType.Em))
    End Sub


    ''' <summary>
    ''' Weekend days get a lighter blue, 153, 172, 221 (#99ACDD), at the same 0.7em as ordinary
    ''' days.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildCalendarWeekendDayStyle(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)
        __ctrl.BackColor = System.Drawing.Color.FromArgb(153, 172, 221)
        __ctrl.Font.Size = New System.Web.UI.WebControls.FontUnit(New System.Web.UI.WebControls.Unit(0.7!, System.Web.UI.WebControls.UnitType.Em))
    End Sub


    ''' <summary>
    ''' Days from the neighbouring months change only the text colour to the dark blue and use
    ''' 0.8em, slightly larger than the 0.7em of the current month's days.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildCalendarOtherMonthDayStyle(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)
        __ctrl.ForeColor = System.Drawing.Color.FromArgb(65, 81, 154)
        __ctrl.Font.Size = New System.Web.UI.WebControls.FontUnit(New System.Web.UI.WebControls.Unit(0.8!, System.Web.UI.WebControls.UnitType.Em))
    End Sub


    ''' <summary>
    ''' Today's cell uses 178, 195, 225 (#B2C3E1) with black text; the day-name header below uses
    ''' the same background.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildCalendarTodayDayStyle(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)
        __ctrl.BackColor = System.Drawing.Color.FromArgb(178, 195, 225)
        __ctrl.ForeColor = System.Drawing.Color.Black
        __ctrl.Font.Size = New System.Web.UI.WebControls.FontUnit(New System.Web.UI.WebControls.Unit(0.7!, System.Web.UI.WebControls.UnitType.Em))
    End Sub


    ''' <summary>
    ''' Next and previous month links are bottom-aligned, bold and white, which keeps them readable
    ''' on the dark blue title row they sit in.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildCalendarNextPrevStyle(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)
        __ctrl.VerticalAlign = System.Web.UI.WebControls.VerticalAlign.Bottom
        __ctrl.Font.Bold = true
        __ctrl.ForeColor = System.Drawing.Color.White
        __ctrl.Font.Size = New System.Web.UI.WebControls.FontUnit(New System.Web.UI.WebControls.Unit(0.7!, System.Web.UI.WebControls.UnitType.Em))
    End Sub


    ''' <summary>
    ''' Day-name header row; because the calendar sets DayNameFormat.Shortest, the names shown are
    ''' the shortest forms the current culture provides.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildCalendarDayHeaderStyle(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)
        __ctrl.Font.Bold = true
        __ctrl.Font.Size = New System.Web.UI.WebControls.FontUnit(New System.Web.UI.WebControls.Unit(0.7!, System.Web.UI.WebControls.UnitType.Em))
        __ctrl.BackColor = System.Drawing.Color.FromArgb(178, 195, 225)
    End Sub


    ''' <summary>
    ''' Title row text is 0.8em, matching the other-month days and larger than the 0.7em used by the
    ''' remaining parts.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildCalendarTitleStyle(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)
        __ctrl.BackColor = System.Drawing.Color.FromArgb(65, 81, 154)
        __ctrl.BorderColor = System.Drawing.Color.Black
        __ctrl.Font.Bold = true
        __ctrl.ForeColor = System.Drawing.Color.White
        __ctrl.Font.Size = New System.Web.UI.WebControls.FontUnit(New System.Web.UI.WebControls.Unit(0.8!, System.Web.UI.WebControls.UnitType.Em))
    End Sub


    ''' <summary>
    ''' Ordinary day cells set only the size; the weekend, today, other-month and selected styles
    ''' add their colours on top of this for the days they cover.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildCalendarDayStyle(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)
        __ctrl.Font.Size = New System.Web.UI.WebControls.FontUnit(New System.Web.UI.WebControls.Unit(0.7!, System.Web.UI.WebControls.UnitType.Em))
    End Sub


    ''' <summary>
    ''' Sets the control-level look first, then hands each nested style object to its helper; every
    ''' helper writes to a different style object, so the order of those calls does not change the
    ''' result.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildCalendarSkin_CalendarView(ByVal ctrl As System.Web.UI.Control) As System.Web.UI.Control
        Dim __ctrl As System.Web.UI.WebControls.Calendar = CType(ctrl, System.Web.UI.WebControls.Calendar)
        __ctrl.BackColor = System.Drawing.Color.White
        __ctrl.BorderColor = System.Drawing.Color.FromArgb(239, 230, 247)
        __ctrl.CellPadding = 4
        __ctrl.DayNameFormat = System.Web.UI.WebControls.DayNameFormat.Shortest
        __ctrl.Font.Size = New System.Web.UI.WebControls.FontUnit(New System.Web.UI.WebControls.Unit(0.7!, System.Web.UI.WebControls.UnitType.Em))
        __ctrl.ForeColor = System.Drawing.Color.Black
        ' Fixed pixel size of 200 wide by 180 high, not tied to the font, so the em-sized text
        ' scales while the box stays the same.
        __ctrl.Height = System.Web.UI.WebControls.Unit.Pixel(180)
        __ctrl.Width = System.Web.UI.WebControls.Unit.Pixel(200)
        __BuildCalendarSelectedDayStyle(__ctrl.SelectedDayStyle)
        __BuildCalendarSelectorStyle(__ctrl.SelectorStyle)
        __BuildCalendarWeekendDayStyle(__ctrl.WeekendDayStyle)
        __BuildCalendarOtherMonthDayStyle(__ctrl.OtherMonthDayStyle)
        __BuildCalendarTodayDayStyle(__ctrl.TodayDayStyle)
        __BuildCalendarNextPrevStyle(__ctrl.NextPrevStyle)
        __BuildCalendarDayHeaderStyle(__ctrl.DayHeaderStyle)
        __BuildCalendarTitleStyle(__ctrl.TitleStyle)
        __BuildCalendarDayStyle(__ctrl.DayStyle)
        Return __ctrl
    End Function


    ''' <summary>
    ''' The SkinID here is the same word as the type name, but a page control still matches only
    ''' when it is a ValidationSummary and declares that SkinID.
    ''' </summary>
    Private Shared  __BuildValidationSummarySkin_ValidationSummary_skinKey As Object = System.Web.UI.PageTheme.CreateSkinKey(GetType(System.Web.UI.WebControls.ValidationSummary), "ValidationSummary")
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildValidationSummarySkin_ValidationSummary(ByVal ctrl As System.Web.UI.Control) As System.Web.UI.Control
        Dim __ctrl As System.Web.UI.WebControls.ValidationSummary = CType(ctrl, System.Web.UI.WebControls.ValidationSummary)
        __ctrl.BackColor = System.Drawing.Color.FromArgb(254, 254, 237)
        __ctrl.ForeColor = System.Drawing.Color.Red
        __ctrl.BorderColor = System.Drawing.Color.Silver
        __ctrl.BorderStyle = System.Web.UI.WebControls.BorderStyle.Solid
        __ctrl.BorderWidth = New System.Web.UI.WebControls.Unit(0, System.Web.UI.WebControls.UnitType.Pixel)
        ' Names takes an array and replaces any list set before; XSmall below is a named size
        ' rather than an em value like the calendar's, so it does not compound with the enclosing
        ' font.
        __ctrl.Font.Names = New String() {"Tahoma"}
        __ctrl.Font.Overline = false
        __ctrl.Font.Size = System.Web.UI.WebControls.FontUnit.XSmall
        Return __ctrl
    End Function

    #End Region
    
    #Region "Style Sheet File Paths"
    ''' <summary>
    ''' Twelve app-relative style sheets linked into each themed page, all at once including the
    ''' colour variants, so all their rules apply together; pages link them in this order, so
    ''' between rules of equal specificity the later file wins.
    ''' </summary>
    Private __linkedStyleSheets() As String = New String() { _
    "~/App_Themes/bank_theme1/CSS/admin.css", _
    "~/App_Themes/bank_theme1/CSS/CalendarControl.css", _
    "~/App_Themes/bank_theme1/CSS/NavMenu.css", _
    "~/App_Themes/bank_theme1/CSS/trade_calender.css", _
    "~/App_Themes/bank_theme1/default.css", _
    "~/App_Themes/bank_theme1/NewCSS/css/style.css", _
    "~/App_Themes/bank_theme1/NewCSS/css/style_co.css", _
    "~/App_Themes/bank_theme1/NewCSS/css/style_JALROTOR.css", _
    "~/App_Themes/bank_theme1/NewCSS/css/style_JALROTOR_blue.css", _
    "~/App_Themes/bank_theme1/NewCSS/css/style_JALROTOR_orange.css", _
    "~/App_Themes/bank_theme1/NewCSS/css/style_selnora.css", _
    "~/App_Themes/bank_theme1/NewCSS/css/style_selnora_gray.css"}
    #End Region
    
    #Region "Property Overrides"
    
    ''' <summary>
    ''' Returns a fixed directory string rather than computing one; the base PageTheme uses it as
    ''' the theme's own directory, and the string begins with the site's virtual folder name.
    ''' </summary>
    Protected Overrides ReadOnly Property AppRelativeTemplateSourceDirectory() As String
        Get
            Return "/HelpDeskWSSite_SingleVersion/App_Themes/bank_theme1/"
        End Get
    End Property

    #End Region
    
    ''' <summary>
    ''' Hands the base PageTheme this instance's dictionary itself, so the framework reads exactly
    ''' the entries the constructor stored.
    ''' </summary>
    Protected Overrides ReadOnly Property ControlSkins() As System.Collections.IDictionary
    
        Get
            Return __controlSkins
        End Get
        
    End Property
    
    ''' <summary>
    ''' Returns the array field directly, so a caller that changes an element changes the list for
    ''' this instance.
    ''' </summary>
    Protected Overrides ReadOnly Property LinkedStyleSheets() As String()
        Get
            Return __linkedStyleSheets
        End Get
    End Property
    
    ''' <summary>
    ''' Runs the base constructor, then registers every skin; indexer assignment rather than Add
    ''' means a repeated key would overwrite without throwing, and the 21 keys here are all distinct
    ''' because each type and SkinID pair appears once.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Sub New()
        MyBase.New()
        ' Each entry repeats the control type in the ControlSkin and wraps the builder in a
        ' ControlSkinDelegate bound to this instance through AddressOf, so the builder runs as an
        ' instance method of the theme that registered it.
        __controlSkins(__BuildImageSkin_DTPickerCalendar_skinKey) = New System.Web.UI.ControlSkin(GetType(System.Web.UI.WebControls.Image), New System.Web.UI.ControlSkinDelegate(AddressOf __BuildImageSkin_DTPickerCalendar))
        __controlSkins(__BuildImageSkin_DTPickerCalendarDisabled_skinKey) = New System.Web.UI.ControlSkin(GetType(System.Web.UI.WebControls.Image), New System.Web.UI.ControlSkinDelegate(AddressOf __BuildImageSkin_DTPickerCalendarDisabled))
        __controlSkins(__BuildImageSkin_DTPickerclose_skinKey) = New System.Web.UI.ControlSkin(GetType(System.Web.UI.WebControls.Image), New System.Web.UI.ControlSkinDelegate(AddressOf __BuildImageSkin_DTPickerclose))
        __controlSkins(__BuildImageSkin_DTPickerdrop_skinKey) = New System.Web.UI.ControlSkin(GetType(System.Web.UI.WebControls.Image), New System.Web.UI.ControlSkinDelegate(AddressOf __BuildImageSkin_DTPickerdrop))
        __controlSkins(__BuildImageSkin_DTPickerleft_skinKey) = New System.Web.UI.ControlSkin(GetType(System.Web.UI.WebControls.Image), New System.Web.UI.ControlSkinDelegate(AddressOf __BuildImageSkin_DTPickerleft))
        __controlSkins(__BuildImageSkin_DTPickerright_skinKey) = New System.Web.UI.ControlSkin(GetType(System.Web.UI.WebControls.Image), New System.Web.UI.ControlSkinDelegate(AddressOf __BuildImageSkin_DTPickerright))
        __controlSkins(__BuildImageSkin_Grid_New_skinKey) = New System.Web.UI.ControlSkin(GetType(System.Web.UI.WebControls.Image), New System.Web.UI.ControlSkinDelegate(AddressOf __BuildImageSkin_Grid_New))
        __controlSkins(__BuildImageSkin_Grid_Refresh_skinKey) = New System.Web.UI.ControlSkin(GetType(System.Web.UI.WebControls.Image), New System.Web.UI.ControlSkinDelegate(AddressOf __BuildImageSkin_Grid_Refresh))
        __controlSkins(__BuildImageSkin_Grid_RefreshDisabled_skinKey) = New System.Web.UI.ControlSkin(GetType(System.Web.UI.WebControls.Image), New System.Web.UI.ControlSkinDelegate(AddressOf __BuildImageSkin_Grid_RefreshDisabled))
        __controlSkins(__BuildImageSkin_grid_select_skinKey) = New System.Web.UI.ControlSkin(GetType(System.Web.UI.WebControls.Image), New System.Web.UI.ControlSkinDelegate(AddressOf __BuildImageSkin_grid_select))
        __controlSkins(__BuildImageSkin_Grid_SelectDisabled_skinKey) = New System.Web.UI.ControlSkin(GetType(System.Web.UI.WebControls.Image), New System.Web.UI.ControlSkinDelegate(AddressOf __BuildImageSkin_Grid_SelectDisabled))
        __controlSkins(__BuildImageSkin_ImageNotAvailable_skinKey) = New System.Web.UI.ControlSkin(GetType(System.Web.UI.WebControls.Image), New System.Web.UI.ControlSkinDelegate(AddressOf __BuildImageSkin_ImageNotAvailable))
        __controlSkins(__BuildImageSkin_RecordSelector_Click_skinKey) = New System.Web.UI.ControlSkin(GetType(System.Web.UI.WebControls.Image), New System.Web.UI.ControlSkinDelegate(AddressOf __BuildImageSkin_RecordSelector_Click))
        __controlSkins(__BuildImageSkin_RecordSelector_ClickDisabled_skinKey) = New System.Web.UI.ControlSkin(GetType(System.Web.UI.WebControls.Image), New System.Web.UI.ControlSkinDelegate(AddressOf __BuildImageSkin_RecordSelector_ClickDisabled))
        __controlSkins(__BuildImageSkin_top_1_skinKey) = New System.Web.UI.ControlSkin(GetType(System.Web.UI.WebControls.Image), New System.Web.UI.ControlSkinDelegate(AddressOf __BuildImageSkin_top_1))
        __controlSkins(__BuildImageSkin_top_2_skinKey) = New System.Web.UI.ControlSkin(GetType(System.Web.UI.WebControls.Image), New System.Web.UI.ControlSkinDelegate(AddressOf __BuildImageSkin_top_2))
        __controlSkins(__BuildImageSkin_top_3_skinKey) = New System.Web.UI.ControlSkin(GetType(System.Web.UI.WebControls.Image), New System.Web.UI.ControlSkinDelegate(AddressOf __BuildImageSkin_top_3))
        ' Registered under ImageButton keys, so these two do not replace the Image entries that
        ' carry the same SkinIDs.
        __controlSkins(__BuildImageButtonSkin_RecordSelector_Click_skinKey) = New System.Web.UI.ControlSkin(GetType(System.Web.UI.WebControls.ImageButton), New System.Web.UI.ControlSkinDelegate(AddressOf __BuildImageButtonSkin_RecordSelector_Click))
        __controlSkins(__BuildImageButtonSkin_Grid_Refresh_skinKey) = New System.Web.UI.ControlSkin(GetType(System.Web.UI.WebControls.ImageButton), New System.Web.UI.ControlSkinDelegate(AddressOf __BuildImageButtonSkin_Grid_Refresh))
        ' The calendar entry's delegate points at the builder that also fills the nested styles,
        ' so this one registration skins every style part of the calendar.
        __controlSkins(__BuildCalendarSkin_CalendarView_skinKey) = New System.Web.UI.ControlSkin(GetType(System.Web.UI.WebControls.Calendar), New System.Web.UI.ControlSkinDelegate(AddressOf __BuildCalendarSkin_CalendarView))
        __controlSkins(__BuildValidationSummarySkin_ValidationSummary_skinKey) = New System.Web.UI.ControlSkin(GetType(System.Web.UI.WebControls.ValidationSummary), New System.Web.UI.ControlSkinDelegate(AddressOf __BuildValidationSummarySkin_ValidationSummary))
        ' Checked only after the skins are stored; the first instance sets the flag, and later
        ' instances skip the assignment.
        If Not __initialized Then
            __initialized = true
        End If
    End Sub
    
    End Class
End Namespace

Namespace __ASP
''' <summary>
''' Friend class, so only code in the same assembly can reach it; it exists to create bank_theme1
''' instances through the shared method below.
''' </summary>
Friend Class FastObjectFactory_app_theme_bank_theme1
    ''' <summary>
    ''' Private and empty, so the factory class itself cannot be instantiated and is used only
    ''' through its shared method.
    ''' </summary>
    Private Sub New()
    End Sub

    ''' <summary>
    ''' Returns a new theme on every call, typed as Object, so a caller must cast it to
    ''' ASP.bank_theme1 or PageTheme; nothing is cached, and each call runs the constructor that
    ''' fills a fresh skin dictionary.
    ''' </summary>
    Public Shared Function Create_ASP_bank_theme1() As Object
        Return New ASP.bank_theme1()
    End Function
End Class
End Namespace
