' Builds one fixed grid of ten rows by twelve columns. Each cell holds its own tagdisplay_ascx
' user control, and every table, row, cell and display is stored in a field named after its
' position. FrameworkInitialize starts the build through BuildControlTree. BuildMyTable then calls
' BuildTableRows for rows 0 to 9, each row calls its BuildRowNCells for columns 0 to 11, and each
' cell builder calls the matching display builder before it returns. Every row and cell starts
' hidden and none keeps view state, so visibility and any other settings have to be applied again
' on each request. The order of the Add calls sets the on-screen order, top to bottom and left to
' right.
Imports System.Web.UI
Imports System.Web.UI.WebControls

Namespace ASP
    ''' <summary>
    ''' Every field this class fills gets the object whose ID string matches the field's name.
    ''' Because this user control is the naming container for the whole grid, FindControl with that
    ''' ID on this control and the field reach the same object.
    ''' </summary>
    <System.Runtime.CompilerServices.CompilerGlobalScope()>
    Public Class tagtable_ascx
        Inherits RalteLio.TagTable

        ''' <summary>
        ''' Shared by every instance in the application domain. The constructor sets it True on the
        ''' first construction and never sets it back.
        ''' </summary>
        Private Shared initialized As Boolean

        Public Sub New()
            ' An app-relative path starting with "~/" puts this control at the application root,
            ' and TemplateControl resolves relative URLs used by this control against that
            ' location.
            Me.AppRelativeVirtualPath = "~/TagTable.ascx"
            ' Only the first construction in the application domain takes this branch. Later
            ' instances find the flag already True and skip it.
            If Not initialized Then
                initialized = True
            End If
        End Sub

        ''' <summary>
        ''' Typed shortcut to the current request's profile. CType returns Nothing when
        ''' Context.Profile is Nothing and throws InvalidCastException when it holds something that
        ''' is not a DefaultProfile. Outside a request Me.Context is Nothing, so the property fails
        ''' there.
        ''' </summary>
        Protected ReadOnly Property Profile() As System.Web.Profile.DefaultProfile
            Get
                Return CType(Me.Context.Profile, System.Web.Profile.DefaultProfile)
            End Get
        End Property

        ''' <summary>
        ''' Returning False turns off automatic wiring of handlers by name, such as Page_Load. Any
        ''' lifecycle handler in this class or its base must be attached explicitly with Handles or
        ''' AddHandler, or it never runs.
        ''' </summary>
        Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
            Get
                Return False
            End Get
        End Property

        ''' <summary>
        ''' Reaches the HttpApplication through Context, so it is only meaningful while a request is
        ''' being processed.
        ''' </summary>
        Protected ReadOnly Property ApplicationInstance() As System.Web.HttpApplication
            Get
                Return Me.Context.ApplicationInstance
            End Get
        End Property

        ' Row 0

        Private Function BuildTagDisplayR0C0() As tagdisplay_ascx
            ' A new display is created on every call, so each tagtable_ascx instance owns its own
            ' 120 displays (10 rows × 12 columns) and none is shared between instances.
            Dim display As New tagdisplay_ascx()
            ' The field is assigned before initialization, so TagDisplayR0C0 already points at
            ' this display while the display builds its own children.
            TagDisplayR0C0 = display
            ' InitializeAsUserControl attaches the display to this control's page and runs the
            ' display's FrameworkInitialize, so its inner tree exists before it is named or placed
            ' in a cell. Me.Page must already be set when this line runs.
            display.InitializeAsUserControl(Me.Page)
            ' Its UniqueID becomes this control's UniqueID, a '$', then TagDisplayR0C0, because
            ' this user control is the nearest naming container above it.
            display.ID = "TagDisplayR0C0"
            ' With view state off, anything set on this display in one request is gone on the next
            ' postback and must be set again.
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR0C0() As TableCell
            ' Cell at row 0, column 0. BuildRow0Cells adds it first, so it is Cells(0) of
            ' TableRow0.
            Dim cell As New TableCell()
            CellR0C0 = cell
            ' The page's style sheet theme skin for TableCell, if there is one, is applied first.
            ' The ID, Visible and inline style set below come after it and so override what the
            ' skin set.
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR0C0"
            cell.EnableViewState = False
            ' A cell with Visible False renders no td at all, and its display child is skipped
            ' with it, until other code sets Visible True.
            cell.Visible = False
            ' Every cell gets a 2px solid gray border on all sides, and its content is aligned to
            ' the bottom. Displays of different heights in one row therefore line up along their
            ' lower edge.
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            ' The display is built inside this call, so when the cell is returned the display
            ' already exists, is initialized and is the cell's child. The CellR0C0 field is set
            ' before the TagDisplayR0C0 field.
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR0C0())
            Return cell
        End Function

        Private Function BuildTagDisplayR0C1() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            TagDisplayR0C1 = display
            ' The display receives Me.Page rather than finding a page itself, so TagDisplayR0C1
            ' belongs to the same page as this table from the moment it is initialized.
            display.InitializeAsUserControl(Me.Page)
            display.ID = "TagDisplayR0C1"
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR0C1() As TableCell
            ' Column 1 of row 0. It is the second Add in BuildRow0Cells, so it is Cells(1) of
            ' TableRow0.
            Dim cell As New TableCell()
            CellR0C1 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR0C1"
            cell.EnableViewState = False
            cell.Visible = False
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR0C1())
            Return cell
        End Function

        Private Function BuildTagDisplayR0C2() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            TagDisplayR0C2 = display
            display.InitializeAsUserControl(Me.Page)
            ' IDs must be unique within this naming container. A second control named
            ' TagDisplayR0C2 here would make FindControl raise its duplicate-ID HttpException.
            display.ID = "TagDisplayR0C2"
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR0C2() As TableCell
            Dim cell As New TableCell()
            CellR0C2 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR0C2"
            cell.EnableViewState = False
            cell.Visible = False
            ' With CellPadding 0 on the table, a 2px border on both sides makes this cell 4px
            ' wider and 4px taller than its display content.
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR0C2())
            Return cell
        End Function

        Private Function BuildTagDisplayR0C3() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            TagDisplayR0C3 = display
            display.InitializeAsUserControl(Me.Page)
            display.ID = "TagDisplayR0C3"
            ' View state is off, so a value set on TagDisplayR0C3 during a postback is not
            ' restored on the next one.
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR0C3() As TableCell
            Dim cell As New TableCell()
            CellR0C3 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR0C3"
            cell.EnableViewState = False
            ' Both this cell and TableRow0 start hidden, so CellR0C3 only renders after each of
            ' them has Visible set True.
            cell.Visible = False
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR0C3())
            Return cell
        End Function

        Private Function BuildTagDisplayR0C4() As tagdisplay_ascx
            ' Calling this builder a second time would point TagDisplayR0C4 at a new display,
            ' while the old one stays in whatever cell it was added to.
            Dim display As New tagdisplay_ascx()
            TagDisplayR0C4 = display
            display.InitializeAsUserControl(Me.Page)
            display.ID = "TagDisplayR0C4"
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR0C4() As TableCell
            Dim cell As New TableCell()
            CellR0C4 = cell
            ' The skin is applied before the explicit ID, Visible and style settings, so those
            ' settings win over the theme for CellR0C4.
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR0C4"
            cell.EnableViewState = False
            cell.Visible = False
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR0C4())
            Return cell
        End Function

        Private Function BuildTagDisplayR0C5() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            TagDisplayR0C5 = display
            ' The display's own control tree is built here, before it has an ID or a parent cell.
            display.InitializeAsUserControl(Me.Page)
            display.ID = "TagDisplayR0C5"
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR0C5() As TableCell
            Dim cell As New TableCell()
            CellR0C5 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR0C5"
            cell.EnableViewState = False
            cell.Visible = False
            ' Bottom alignment keeps TagDisplayR0C5 on the row's lower edge when a neighbouring
            ' cell in row 0 is taller.
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR0C5())
            Return cell
        End Function

        Private Function BuildTagDisplayR0C6() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            ' The field is set first, so TagDisplayR0C6 refers to the display even while
            ' InitializeAsUserControl runs the display's own tree building.
            TagDisplayR0C6 = display
            display.InitializeAsUserControl(Me.Page)
            display.ID = "TagDisplayR0C6"
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR0C6() As TableCell
            Dim cell As New TableCell()
            ' The field is assigned before the skin, the style and the child display, so CellR0C6
            ' refers to the cell while it is still being set up.
            CellR0C6 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR0C6"
            cell.EnableViewState = False
            cell.Visible = False
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR0C6())
            Return cell
        End Function

        Private Function BuildTagDisplayR0C7() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            TagDisplayR0C7 = display
            display.InitializeAsUserControl(Me.Page)
            ' Counting cells left to right and top to bottom from zero, this display is number
            ' 0×12+7 = 7.
            display.ID = "TagDisplayR0C7"
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR0C7() As TableCell
            Dim cell As New TableCell()
            CellR0C7 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR0C7"
            cell.EnableViewState = False
            cell.Visible = False
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            ' AddParsedSubObject places TagDisplayR0C7 inside CellR0C7, so the display renders
            ' within this cell's td.
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR0C7())
            Return cell
        End Function

        Private Function BuildTagDisplayR0C8() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            TagDisplayR0C8 = display
            display.InitializeAsUserControl(Me.Page)
            display.ID = "TagDisplayR0C8"
            ' View state is disabled here as for the cell around it, so neither the display nor
            ' CellR0C8 carries request-time changes into the next postback.
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR0C8() As TableCell
            Dim cell As New TableCell()
            CellR0C8 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR0C8"
            cell.EnableViewState = False
            ' A hidden cell takes no space in the rendered row, so hidden cells to its left shift
            ' visible ones leftward in the output.
            cell.Visible = False
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR0C8())
            Return cell
        End Function

        Private Function BuildTagDisplayR0C9() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            TagDisplayR0C9 = display
            ' The display's FrameworkInitialize has run by the time this call returns, so its own
            ' child controls exist before TagDisplayR0C9 is added to its cell.
            display.InitializeAsUserControl(Me.Page)
            display.ID = "TagDisplayR0C9"
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR0C9() As TableCell
            Dim cell As New TableCell()
            CellR0C9 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            ' TableCell is not a naming container, so the display inside CellR0C9 is scoped to
            ' this user control and not to the cell.
            cell.ID = "CellR0C9"
            cell.EnableViewState = False
            cell.Visible = False
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR0C9())
            Return cell
        End Function

        Private Function BuildTagDisplayR0C10() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            TagDisplayR0C10 = display
            display.InitializeAsUserControl(Me.Page)
            ' IDs are compared as whole strings, so TagDisplayR0C10 and TagDisplayR0C1 are
            ' distinct even though one begins with the other.
            display.ID = "TagDisplayR0C10"
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR0C10() As TableCell
            Dim cell As New TableCell()
            CellR0C10 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR0C10"
            cell.EnableViewState = False
            cell.Visible = False
            ' Every cell uses the same inline style string. Changing the border width here changes
            ' only column 10 of row 0, so the grid would no longer line up evenly.
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR0C10())
            Return cell
        End Function

        Private Function BuildTagDisplayR0C11() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            TagDisplayR0C11 = display
            display.InitializeAsUserControl(Me.Page)
            ' Last display of row 0. In the zero-based count it is number 0×12+11 = 11, just
            ' before row 1 starts at 12.
            display.ID = "TagDisplayR0C11"
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR0C11() As TableCell
            Dim cell As New TableCell()
            CellR0C11 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR0C11"
            cell.EnableViewState = False
            cell.Visible = False
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            ' CellR0C11 is the last cell added to row 0. Nothing follows it, so row 0 ends with
            ' exactly 12 cells.
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR0C11())
            Return cell
        End Function

        Private Sub BuildRow0Cells(cells As TableCellCollection)
            ' Add order is column order. The first Add becomes Cells(0) and the last Cells(11), so
            ' reordering these lines moves columns on screen without changing their IDs.
            cells.Add(BuildCellR0C0())
            cells.Add(BuildCellR0C1())
            cells.Add(BuildCellR0C2())
            cells.Add(BuildCellR0C3())
            cells.Add(BuildCellR0C4())
            cells.Add(BuildCellR0C5())
            cells.Add(BuildCellR0C6())
            cells.Add(BuildCellR0C7())
            cells.Add(BuildCellR0C8())
            cells.Add(BuildCellR0C9())
            cells.Add(BuildCellR0C10())
            ' Each BuildCell call also builds its display, so after this last Add row 0 holds 12
            ' cells and 12 displays.
            cells.Add(BuildCellR0C11())
        End Sub

        Private Function BuildTableRow0() As TableRow
            ' Row 0 of the grid. BuildTableRows adds it first, so it is Rows(0) of myTable.
            Dim row As New TableRow()
            TableRow0 = row
            ' The TableRow skin is applied before ID and Visible, so those explicit settings
            ' override it.
            row.ApplyStyleSheetSkin(Me.Page)
            row.ID = "TableRow0"
            row.EnableViewState = False
            ' A hidden row suppresses all 12 of its cells whatever their own Visible value.
            ' Showing one cell therefore needs both the row and the cell set visible.
            row.Visible = False
            ' The row's settings are complete before its cells are built, and the cells go
            ' straight into row.Cells in column order.
            BuildRow0Cells(row.Cells)
            Return row
        End Function

        ' Row 1

        Private Function BuildTagDisplayR1C0() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            ' Row 1 starts here. In the zero-based count left to right, top to bottom,
            ' TagDisplayR1C0 is number 1×12+0 = 12.
            TagDisplayR1C0 = display
            display.InitializeAsUserControl(Me.Page)
            display.ID = "TagDisplayR1C0"
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR1C0() As TableCell
            Dim cell As New TableCell()
            CellR1C0 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR1C0"
            cell.EnableViewState = False
            ' CellR1C0 renders only after both it and TableRow1 are set visible. Setting only one
            ' of them is not enough.
            cell.Visible = False
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR1C0())
            Return cell
        End Function

        Private Function BuildTagDisplayR1C1() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            TagDisplayR1C1 = display
            ' The same page object is passed to every display, so all 120 take part in one page
            ' lifecycle.
            display.InitializeAsUserControl(Me.Page)
            display.ID = "TagDisplayR1C1"
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR1C1() As TableCell
            Dim cell As New TableCell()
            CellR1C1 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR1C1"
            cell.EnableViewState = False
            cell.Visible = False
            ' Because the border is inline, a theme skin for TableCell cannot override it, even
            ' though the skin is applied first.
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR1C1())
            Return cell
        End Function

        Private Function BuildTagDisplayR1C2() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            TagDisplayR1C2 = display
            display.InitializeAsUserControl(Me.Page)
            display.ID = "TagDisplayR1C2"
            ' View state is off for TagDisplayR1C2, so any content it shows must be supplied again
            ' on every request, postbacks included.
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR1C2() As TableCell
            Dim cell As New TableCell()
            CellR1C2 = cell
            ' Applied before the ID is set, the skin here is the default TableCell skin of the
            ' theme, since no SkinID is ever given.
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR1C2"
            cell.EnableViewState = False
            cell.Visible = False
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR1C2())
            Return cell
        End Function

        Private Function BuildTagDisplayR1C3() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            TagDisplayR1C3 = display
            display.InitializeAsUserControl(Me.Page)
            ' The UniqueID of this display is this control's UniqueID followed by
            ' '$TagDisplayR1C3'.
            display.ID = "TagDisplayR1C3"
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR1C3() As TableCell
            Dim cell As New TableCell()
            CellR1C3 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR1C3"
            cell.EnableViewState = False
            cell.Visible = False
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            ' Fourth Add in BuildRow1Cells, so the display built here lands in Cells(3) of
            ' TableRow1.
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR1C3())
            Return cell
        End Function

        Private Function BuildTagDisplayR1C4() As tagdisplay_ascx
            ' A fresh display for row 1, column 4. Nothing is cached, so each instance of this
            ' table gets its own.
            Dim display As New tagdisplay_ascx()
            TagDisplayR1C4 = display
            display.InitializeAsUserControl(Me.Page)
            display.ID = "TagDisplayR1C4"
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR1C4() As TableCell
            ' Column 4 of row 1. Its position comes only from the order of Adds in BuildRow1Cells,
            ' not from the ID string.
            Dim cell As New TableCell()
            CellR1C4 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR1C4"
            cell.EnableViewState = False
            cell.Visible = False
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR1C4())
            Return cell
        End Function

        Private Function BuildTagDisplayR1C5() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            TagDisplayR1C5 = display
            ' The display is initialized before it has a parent, so its inner tree does not depend
            ' on which cell holds it.
            display.InitializeAsUserControl(Me.Page)
            display.ID = "TagDisplayR1C5"
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR1C5() As TableCell
            Dim cell As New TableCell()
            CellR1C5 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR1C5"
            ' With view state off, a Visible True set on CellR1C5 in one request is not restored
            ' on the next postback.
            cell.EnableViewState = False
            cell.Visible = False
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR1C5())
            Return cell
        End Function

        Private Function BuildTagDisplayR1C6() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            ' The field is assigned right after construction, so TagDisplayR1C6 is valid even if a
            ' later step in this builder throws.
            TagDisplayR1C6 = display
            display.InitializeAsUserControl(Me.Page)
            display.ID = "TagDisplayR1C6"
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR1C6() As TableCell
            Dim cell As New TableCell()
            CellR1C6 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR1C6"
            cell.EnableViewState = False
            cell.Visible = False
            ' Each of the 12 cells in row 1 carries the same 2px border. Across the row that adds
            ' 12 × 4 = 48px of border width beyond the content.
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR1C6())
            Return cell
        End Function

        Private Function BuildTagDisplayR1C7() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            TagDisplayR1C7 = display
            display.InitializeAsUserControl(Me.Page)
            ' A duplicate of TagDisplayR1C7 anywhere in this control's naming scope would make
            ' FindControl throw. IDs here follow the pattern TagDisplayR<row>C<column> with no
            ' repeats.
            display.ID = "TagDisplayR1C7"
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR1C7() As TableCell
            Dim cell As New TableCell()
            CellR1C7 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR1C7"
            ' The ID CellR1C7 matches the field name, so FindControl("CellR1C7") on this control
            ' returns the same cell as the field.
            cell.EnableViewState = False
            cell.Visible = False
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR1C7())
            Return cell
        End Function

        Private Function BuildTagDisplayR1C8() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            TagDisplayR1C8 = display
            display.InitializeAsUserControl(Me.Page)
            display.ID = "TagDisplayR1C8"
            ' No view state means TagDisplayR1C8 adds nothing to the page's hidden view state
            ' field, whatever it holds.
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR1C8() As TableCell
            Dim cell As New TableCell()
            CellR1C8 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR1C8"
            cell.EnableViewState = False
            ' Starts hidden, so an unused position in row 1 produces no markup at all.
            cell.Visible = False
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR1C8())
            Return cell
        End Function

        Private Function BuildTagDisplayR1C9() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            TagDisplayR1C9 = display
            ' The display must be initialized against a non-null page before it joins the tree,
            ' and Me.Page supplies that page.
            display.InitializeAsUserControl(Me.Page)
            display.ID = "TagDisplayR1C9"
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR1C9() As TableCell
            Dim cell As New TableCell()
            ' CellR1C9 is set before the display builder is called, so the cell field exists first
            ' and the display field is filled during AddParsedSubObject.
            CellR1C9 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR1C9"
            cell.EnableViewState = False
            cell.Visible = False
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR1C9())
            Return cell
        End Function

        Private Function BuildTagDisplayR1C10() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            TagDisplayR1C10 = display
            display.InitializeAsUserControl(Me.Page)
            ' The ID is set after InitializeAsUserControl, so the display is renamed only once its
            ' own tree is already in place.
            display.ID = "TagDisplayR1C10"
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR1C10() As TableCell
            Dim cell As New TableCell()
            CellR1C10 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR1C10"
            cell.EnableViewState = False
            cell.Visible = False
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            ' The cell does not yet belong to a row when the display is added. BuildRow1Cells
            ' attaches it to TableRow1 after this returns.
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR1C10())
            Return cell
        End Function

        Private Function BuildTagDisplayR1C11() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            TagDisplayR1C11 = display
            display.InitializeAsUserControl(Me.Page)
            ' TagDisplayR1C11 closes row 1. In the zero-based count it is number 1×12+11 = 23.
            display.ID = "TagDisplayR1C11"
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR1C11() As TableCell
            Dim cell As New TableCell()
            CellR1C11 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR1C11"
            cell.EnableViewState = False
            cell.Visible = False
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            ' Last display placed in row 1. The next cell built belongs to row 2.
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR1C11())
            Return cell
        End Function

        Private Sub BuildRow1Cells(cells As TableCellCollection)
            ' Twelve Adds in column order, 0 through 11, fill TableRow1's Cells.
            cells.Add(BuildCellR1C0())
            cells.Add(BuildCellR1C1())
            cells.Add(BuildCellR1C2())
            cells.Add(BuildCellR1C3())
            cells.Add(BuildCellR1C4())
            cells.Add(BuildCellR1C5())
            cells.Add(BuildCellR1C6())
            cells.Add(BuildCellR1C7())
            cells.Add(BuildCellR1C8())
            cells.Add(BuildCellR1C9())
            cells.Add(BuildCellR1C10())
            cells.Add(BuildCellR1C11())
        End Sub

        Private Function BuildTableRow1() As TableRow
            Dim row As New TableRow()
            ' TableRow1 is assigned before the row has any cells, so the field points at the row
            ' while BuildRow1Cells fills it.
            TableRow1 = row
            row.ApplyStyleSheetSkin(Me.Page)
            row.ID = "TableRow1"
            row.EnableViewState = False
            ' Row 1 starts hidden along with every cell in it. Both levels must be switched on for
            ' anything in this row to render.
            row.Visible = False
            BuildRow1Cells(row.Cells)
            Return row
        End Function

        ' Row 2

        Private Function BuildTagDisplayR2C0() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            ' First display of row 2, zero-based number 2×12+0 = 24.
            TagDisplayR2C0 = display
            display.InitializeAsUserControl(Me.Page)
            display.ID = "TagDisplayR2C0"
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR2C0() As TableCell
            Dim cell As New TableCell()
            ' CellR2C0 is Cells(0) of TableRow2 because it is the first Add in BuildRow2Cells.
            CellR2C0 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR2C0"
            cell.EnableViewState = False
            ' Hidden at construction, so only positions that other code explicitly shows produce a
            ' td.
            cell.Visible = False
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR2C0())
            Return cell
        End Function

        Private Function BuildTagDisplayR2C1() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            TagDisplayR2C1 = display
            ' Initializing against Me.Page runs the display's own tree building immediately, not
            ' later in the page lifecycle.
            display.InitializeAsUserControl(Me.Page)
            display.ID = "TagDisplayR2C1"
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR2C1() As TableCell
            Dim cell As New TableCell()
            CellR2C1 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR2C1"
            cell.EnableViewState = False
            ' CellR2C1 and TableRow2 both begin hidden, so both must be shown before
            ' TagDisplayR2C1 is rendered.
            cell.Visible = False
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR2C1())
            Return cell
        End Function

        Private Function BuildTagDisplayR2C2() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            TagDisplayR2C2 = display
            display.InitializeAsUserControl(Me.Page)
            ' Within this naming container the ID must stay unique, and it is also the key
            ' FindControl uses for this display.
            display.ID = "TagDisplayR2C2"
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR2C2() As TableCell
            Dim cell As New TableCell()
            CellR2C2 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR2C2"
            cell.EnableViewState = False
            cell.Visible = False
            ' Bottom alignment makes the lower edges of TagDisplayR2C2 and its neighbours line up
            ' when their heights differ.
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR2C2())
            Return cell
        End Function

        Private Function BuildTagDisplayR2C3() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            TagDisplayR2C3 = display
            display.InitializeAsUserControl(Me.Page)
            display.ID = "TagDisplayR2C3"
            ' View state is off, so changes to this display live for one request only.
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR2C3() As TableCell
            Dim cell As New TableCell()
            CellR2C3 = cell
            ' Skin before explicit settings: the ID, hidden state and inline style that follow
            ' take precedence over the theme for CellR2C3.
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR2C3"
            cell.EnableViewState = False
            cell.Visible = False
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR2C3())
            Return cell
        End Function

        Private Function BuildTagDisplayR2C4() As tagdisplay_ascx
            ' Each call creates a separate display. The grid relies on exactly one call per
            ' position, made from the cell builder.
            Dim display As New tagdisplay_ascx()
            TagDisplayR2C4 = display
            display.InitializeAsUserControl(Me.Page)
            display.ID = "TagDisplayR2C4"
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR2C4() As TableCell
            Dim cell As New TableCell()
            CellR2C4 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR2C4"
            cell.EnableViewState = False
            cell.Visible = False
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            ' AddParsedSubObject on the cell makes TagDisplayR2C4 its child, so the display
            ' renders inside this cell's td.
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR2C4())
            Return cell
        End Function

        Private Function BuildTagDisplayR2C5() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            ' TagDisplayR2C5 is set before InitializeAsUserControl, so the display builder never
            ' leaves the field pointing at an earlier instance.
            TagDisplayR2C5 = display
            display.InitializeAsUserControl(Me.Page)
            display.ID = "TagDisplayR2C5"
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR2C5() As TableCell
            Dim cell As New TableCell()
            CellR2C5 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR2C5"
            cell.EnableViewState = False
            ' A cell with Visible False renders nothing, so column 5 of row 2 is invisible in the
            ' markup until it is shown.
            cell.Visible = False
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR2C5())
            Return cell
        End Function

        Private Function BuildTagDisplayR2C6() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            TagDisplayR2C6 = display
            display.InitializeAsUserControl(Me.Page)
            ' The UniqueID of this display is this control's UniqueID plus '$TagDisplayR2C6',
            ' because the table, row and cell are not naming containers.
            display.ID = "TagDisplayR2C6"
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR2C6() As TableCell
            Dim cell As New TableCell()
            CellR2C6 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR2C6"
            cell.EnableViewState = False
            cell.Visible = False
            ' A 2px border on every side gives this cell 4px of border in each direction, with no
            ' padding added by the table.
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR2C6())
            Return cell
        End Function

        Private Function BuildTagDisplayR2C7() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            TagDisplayR2C7 = display
            display.InitializeAsUserControl(Me.Page)
            ' Middle of row 2: zero-based display number 2×12+7 = 31.
            display.ID = "TagDisplayR2C7"
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR2C7() As TableCell
            Dim cell As New TableCell()
            CellR2C7 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            ' The cell's ID equals its field name, CellR2C7, so lookups by ID and by field agree.
            cell.ID = "CellR2C7"
            cell.EnableViewState = False
            cell.Visible = False
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR2C7())
            Return cell
        End Function

        Private Function BuildTagDisplayR2C8() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            TagDisplayR2C8 = display
            display.InitializeAsUserControl(Me.Page)
            display.ID = "TagDisplayR2C8"
            ' No view state here either, so anything set on TagDisplayR2C8 during a request is not
            ' restored from the page's view state.
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR2C8() As TableCell
            Dim cell As New TableCell()
            CellR2C8 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            ' Applied to a cell that has no parent yet, the skin depends only on the page's theme
            ' and not on where the cell is placed.
            cell.ID = "CellR2C8"
            cell.EnableViewState = False
            cell.Visible = False
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR2C8())
            Return cell
        End Function

        Private Function BuildTagDisplayR2C9() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            TagDisplayR2C9 = display
            ' The display's inner controls are created here, so code that runs later in this
            ' control's lifecycle finds them already present.
            display.InitializeAsUserControl(Me.Page)
            display.ID = "TagDisplayR2C9"
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR2C9() As TableCell
            Dim cell As New TableCell()
            CellR2C9 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR2C9"
            cell.EnableViewState = False
            cell.Visible = False
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            ' Tenth Add in BuildRow2Cells, so this display sits in Cells(9) of TableRow2.
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR2C9())
            Return cell
        End Function

        Private Function BuildTagDisplayR2C10() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            TagDisplayR2C10 = display
            display.InitializeAsUserControl(Me.Page)
            ' The row and column are read from the ID's digits: R2 then C10. TagDisplayR2C10 and
            ' TagDisplayR2C1 stay distinct because IDs are compared whole.
            display.ID = "TagDisplayR2C10"
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR2C10() As TableCell
            Dim cell As New TableCell()
            CellR2C10 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR2C10"
            cell.EnableViewState = False
            cell.Visible = False
            ' Bottom alignment applies to the whole cell, so whatever TagDisplayR2C10 renders sits
            ' at the foot of the cell.
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR2C10())
            Return cell
        End Function

        Private Function BuildTagDisplayR2C11() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            TagDisplayR2C11 = display
            display.InitializeAsUserControl(Me.Page)
            ' Last display of row 2, zero-based number 2×12+11 = 35.
            display.ID = "TagDisplayR2C11"
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR2C11() As TableCell
            Dim cell As New TableCell()
            CellR2C11 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR2C11"
            ' With view state off, a Visible change on CellR2C11 is not remembered between
            ' requests.
            cell.EnableViewState = False
            cell.Visible = False
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR2C11())
            Return cell
        End Function

        Private Sub BuildRow2Cells(cells As TableCellCollection)
            ' The order of these twelve calls is the column order. Swapping two lines swaps those
            ' columns on screen, while their IDs stay as they are.
            cells.Add(BuildCellR2C0())
            cells.Add(BuildCellR2C1())
            cells.Add(BuildCellR2C2())
            cells.Add(BuildCellR2C3())
            cells.Add(BuildCellR2C4())
            cells.Add(BuildCellR2C5())
            cells.Add(BuildCellR2C6())
            cells.Add(BuildCellR2C7())
            cells.Add(BuildCellR2C8())
            cells.Add(BuildCellR2C9())
            cells.Add(BuildCellR2C10())
            cells.Add(BuildCellR2C11())
        End Sub

        Private Function BuildTableRow2() As TableRow
            Dim row As New TableRow()
            ' TableRow2 is set before BuildRow2Cells runs, so the field refers to the row while
            ' its 12 cells are added.
            TableRow2 = row
            row.ApplyStyleSheetSkin(Me.Page)
            row.ID = "TableRow2"
            row.EnableViewState = False
            ' Hidden by default. Visibility of a parent wins over its children, so no cell of row
            ' 2 appears while this stays False.
            row.Visible = False
            BuildRow2Cells(row.Cells)
            Return row
        End Function

        ' Row 3

        Private Function BuildTagDisplayR3C0() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            ' Row 3 begins with zero-based display number 3×12+0 = 36.
            TagDisplayR3C0 = display
            display.InitializeAsUserControl(Me.Page)
            display.ID = "TagDisplayR3C0"
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR3C0() As TableCell
            Dim cell As New TableCell()
            CellR3C0 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR3C0"
            cell.EnableViewState = False
            ' CellR3C0 produces no td until it is shown, even when TableRow3 itself is visible.
            cell.Visible = False
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR3C0())
            Return cell
        End Function

        Private Function BuildTagDisplayR3C1() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            TagDisplayR3C1 = display
            ' Me.Page is passed in so TagDisplayR3C1 is bound to the same page as this table
            ' before it is placed anywhere.
            display.InitializeAsUserControl(Me.Page)
            display.ID = "TagDisplayR3C1"
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR3C1() As TableCell
            Dim cell As New TableCell()
            CellR3C1 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR3C1"
            cell.EnableViewState = False
            cell.Visible = False
            ' The inline style is set through IAttributeAccessor, so it goes into the cell's
            ' attributes and renders as its style attribute.
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR3C1())
            Return cell
        End Function

        Private Function BuildTagDisplayR3C2() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            TagDisplayR3C2 = display
            display.InitializeAsUserControl(Me.Page)
            display.ID = "TagDisplayR3C2"
            ' Must not collide with any other ID inside this control. The R<row>C<column> pattern
            ' keeps all 120 display IDs distinct.
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR3C2() As TableCell
            Dim cell As New TableCell()
            CellR3C2 = cell
            ' Theme skin first, so the explicit CellR3C2 settings after it override the theme.
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR3C2"
            cell.EnableViewState = False
            cell.Visible = False
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR3C2())
            Return cell
        End Function

        Private Function BuildTagDisplayR3C3() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            TagDisplayR3C3 = display
            display.InitializeAsUserControl(Me.Page)
            display.ID = "TagDisplayR3C3"
            ' Disabled view state keeps this display's state from being saved into the page's view
            ' state.
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR3C3() As TableCell
            Dim cell As New TableCell()
            CellR3C3 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR3C3"
            cell.EnableViewState = False
            cell.Visible = False
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            ' The display is created and initialized inside this call, and the cell returns with
            ' it as its child control.
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR3C3())
            Return cell
        End Function

        Private Function BuildTagDisplayR3C4() As tagdisplay_ascx
            ' A brand-new instance per call, so positions never share a display object.
            Dim display As New tagdisplay_ascx()
            TagDisplayR3C4 = display
            display.InitializeAsUserControl(Me.Page)
            display.ID = "TagDisplayR3C4"
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR3C4() As TableCell
            Dim cell As New TableCell()
            CellR3C4 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR3C4"
            cell.EnableViewState = False
            ' Starting hidden means an empty position in row 3 costs no markup.
            cell.Visible = False
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR3C4())
            Return cell
        End Function

        Private Function BuildTagDisplayR3C5() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            TagDisplayR3C5 = display
            ' The display's FrameworkInitialize runs here and builds its tree before
            ' TagDisplayR3C5 gets its ID.
            display.InitializeAsUserControl(Me.Page)
            display.ID = "TagDisplayR3C5"
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR3C5() As TableCell
            Dim cell As New TableCell()
            CellR3C5 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            ' ID and field both read CellR3C5, so FindControl and the field return the same
            ' object.
            cell.ID = "CellR3C5"
            cell.EnableViewState = False
            cell.Visible = False
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR3C5())
            Return cell
        End Function

        Private Function BuildTagDisplayR3C6() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            ' The field is set first, so TagDisplayR3C6 is valid from construction onward,
            ' including during the display's own initialization.
            TagDisplayR3C6 = display
            display.InitializeAsUserControl(Me.Page)
            display.ID = "TagDisplayR3C6"
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR3C6() As TableCell
            Dim cell As New TableCell()
            CellR3C6 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR3C6"
            cell.EnableViewState = False
            cell.Visible = False
            ' Bottom alignment keeps this display level with the others in row 3 at their lower
            ' edge.
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR3C6())
            Return cell
        End Function

        Private Function BuildTagDisplayR3C7() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            TagDisplayR3C7 = display
            display.InitializeAsUserControl(Me.Page)
            ' Zero-based display number 3×12+7 = 43 in left-to-right, top-to-bottom order.
            display.ID = "TagDisplayR3C7"
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR3C7() As TableCell
            Dim cell As New TableCell()
            CellR3C7 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR3C7"
            ' View state off on the cell, so a Visible True set on CellR3C7 lasts for the current
            ' request only.
            cell.EnableViewState = False
            cell.Visible = False
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR3C7())
            Return cell
        End Function

        Private Function BuildTagDisplayR3C8() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            TagDisplayR3C8 = display
            display.InitializeAsUserControl(Me.Page)
            display.ID = "TagDisplayR3C8"
            ' TagDisplayR3C8 keeps no view state, so its appearance on a postback comes only from
            ' what is set during that request.
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR3C8() As TableCell
            Dim cell As New TableCell()
            ' CellR3C8 is assigned before the display builder runs, so the cell field is filled
            ' before the display field.
            CellR3C8 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR3C8"
            cell.EnableViewState = False
            cell.Visible = False
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR3C8())
            Return cell
        End Function

        Private Function BuildTagDisplayR3C9() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            TagDisplayR3C9 = display
            ' Init before naming: the display's children exist before its ID is set.
            display.InitializeAsUserControl(Me.Page)
            display.ID = "TagDisplayR3C9"
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR3C9() As TableCell
            Dim cell As New TableCell()
            CellR3C9 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR3C9"
            cell.EnableViewState = False
            cell.Visible = False
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            ' The tenth cell added to row 3, so this display renders in Cells(9) of TableRow3.
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR3C9())
            Return cell
        End Function

        Private Function BuildTagDisplayR3C10() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            TagDisplayR3C10 = display
            display.InitializeAsUserControl(Me.Page)
            ' Unique in this naming scope. FindControl("TagDisplayR3C10") on this control resolves
            ' to the object stored in the field.
            display.ID = "TagDisplayR3C10"
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR3C10() As TableCell
            Dim cell As New TableCell()
            CellR3C10 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR3C10"
            cell.EnableViewState = False
            cell.Visible = False
            ' Border of 2px per side: with twelve such cells side by side, row 3 gains 12 × 4 =
            ' 48px of border width.
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR3C10())
            Return cell
        End Function

        Private Function BuildTagDisplayR3C11() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            TagDisplayR3C11 = display
            display.InitializeAsUserControl(Me.Page)
            ' Final display of row 3, zero-based number 3×12+11 = 47.
            display.ID = "TagDisplayR3C11"
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR3C11() As TableCell
            Dim cell As New TableCell()
            CellR3C11 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR3C11"
            cell.EnableViewState = False
            ' Hidden along with every other cell. Showing CellR3C11 also needs TableRow3 visible.
            cell.Visible = False
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR3C11())
            Return cell
        End Function

        Private Sub BuildRow3Cells(cells As TableCellCollection)
            ' Column order of row 3 follows these Adds: CellR3C0 becomes Cells(0), and so on to
            ' CellR3C11 as Cells(11).
            cells.Add(BuildCellR3C0())
            cells.Add(BuildCellR3C1())
            cells.Add(BuildCellR3C2())
            cells.Add(BuildCellR3C3())
            cells.Add(BuildCellR3C4())
            cells.Add(BuildCellR3C5())
            cells.Add(BuildCellR3C6())
            cells.Add(BuildCellR3C7())
            cells.Add(BuildCellR3C8())
            cells.Add(BuildCellR3C9())
            cells.Add(BuildCellR3C10())
            cells.Add(BuildCellR3C11())
        End Sub

        Private Function BuildTableRow3() As TableRow
            Dim row As New TableRow()
            ' TableRow3 is set before the cells are added, so the field and the rendered row are
            ' the same object.
            TableRow3 = row
            row.ApplyStyleSheetSkin(Me.Page)
            row.ID = "TableRow3"
            row.EnableViewState = False
            ' A hidden row keeps all twelve cells of row 3 out of the markup, whatever their own
            ' Visible value.
            row.Visible = False
            BuildRow3Cells(row.Cells)
            Return row
        End Function

        ' Row 4

        Private Function BuildTagDisplayR4C0() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            ' Row 4 starts with zero-based display number 4×12+0 = 48.
            TagDisplayR4C0 = display
            display.InitializeAsUserControl(Me.Page)
            display.ID = "TagDisplayR4C0"
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR4C0() As TableCell
            Dim cell As New TableCell()
            CellR4C0 = cell
            ' The TableCell skin, if the theme has one, is applied before the explicit settings
            ' for CellR4C0 override it.
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR4C0"
            cell.EnableViewState = False
            cell.Visible = False
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR4C0())
            Return cell
        End Function

        Private Function BuildTagDisplayR4C1() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            TagDisplayR4C1 = display
            ' Initialized against the page this control is on, so TagDisplayR4C1 shares that
            ' page's lifecycle.
            display.InitializeAsUserControl(Me.Page)
            display.ID = "TagDisplayR4C1"
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR4C1() As TableCell
            Dim cell As New TableCell()
            CellR4C1 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR4C1"
            cell.EnableViewState = False
            ' Invisible from the start. Only positions that other code turns on render a td in row
            ' 4.
            cell.Visible = False
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR4C1())
            Return cell
        End Function

        Private Function BuildTagDisplayR4C2() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            TagDisplayR4C2 = display
            display.InitializeAsUserControl(Me.Page)
            ' A duplicate of TagDisplayR4C2 in this naming container would make FindControl throw
            ' a duplicate-ID HttpException.
            display.ID = "TagDisplayR4C2"
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR4C2() As TableCell
            Dim cell As New TableCell()
            CellR4C2 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR4C2"
            cell.EnableViewState = False
            cell.Visible = False
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            ' The display is built here and added as the cell's child, so TagDisplayR4C2 and
            ' CellR4C2 are always created together.
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR4C2())
            Return cell
        End Function

        Private Function BuildTagDisplayR4C3() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            TagDisplayR4C3 = display
            display.InitializeAsUserControl(Me.Page)
            display.ID = "TagDisplayR4C3"
            ' No view state is saved for this display, so settings made on a postback must be
            ' applied again on the next one.
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR4C3() As TableCell
            Dim cell As New TableCell()
            CellR4C3 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR4C3"
            cell.EnableViewState = False
            cell.Visible = False
            ' The 2px border adds 4px to both the width and height of CellR4C3 beyond its display.
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR4C3())
            Return cell
        End Function

        Private Function BuildTagDisplayR4C4() As tagdisplay_ascx
            ' Each call yields a new display. The grid gets exactly one per position because each
            ' cell builder calls its own display builder once.
            Dim display As New tagdisplay_ascx()
            TagDisplayR4C4 = display
            display.InitializeAsUserControl(Me.Page)
            display.ID = "TagDisplayR4C4"
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR4C4() As TableCell
            Dim cell As New TableCell()
            CellR4C4 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            ' ID and field share the name CellR4C4, so the cell can be found either way.
            cell.ID = "CellR4C4"
            cell.EnableViewState = False
            cell.Visible = False
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR4C4())
            Return cell
        End Function

        Private Function BuildTagDisplayR4C5() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            ' TagDisplayR4C5 is assigned before InitializeAsUserControl, so the field is already
            ' valid while the display initializes.
            TagDisplayR4C5 = display
            display.InitializeAsUserControl(Me.Page)
            display.ID = "TagDisplayR4C5"
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR4C5() As TableCell
            Dim cell As New TableCell()
            CellR4C5 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR4C5"
            cell.EnableViewState = False
            cell.Visible = False
            ' Vertical alignment to the bottom lines this display up with shorter or taller
            ' neighbours along their lower edges.
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR4C5())
            Return cell
        End Function

        Private Function BuildTagDisplayR4C6() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            TagDisplayR4C6 = display
            ' The display builds its own control tree here, before it has a parent cell.
            display.InitializeAsUserControl(Me.Page)
            display.ID = "TagDisplayR4C6"
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR4C6() As TableCell
            Dim cell As New TableCell()
            CellR4C6 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR4C6"
            ' View state is disabled, so CellR4C6 does not keep a Visible change across a
            ' postback.
            cell.EnableViewState = False
            cell.Visible = False
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR4C6())
            Return cell
        End Function

        Private Function BuildTagDisplayR4C7() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            TagDisplayR4C7 = display
            display.InitializeAsUserControl(Me.Page)
            ' Zero-based display number 4×12+7 = 55.
            display.ID = "TagDisplayR4C7"
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR4C7() As TableCell
            Dim cell As New TableCell()
            CellR4C7 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR4C7"
            cell.EnableViewState = False
            cell.Visible = False
            ' Hidden until shown, and TableRow4 must be visible too before this cell renders.
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR4C7())
            Return cell
        End Function

        Private Function BuildTagDisplayR4C8() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            TagDisplayR4C8 = display
            display.InitializeAsUserControl(Me.Page)
            display.ID = "TagDisplayR4C8"
            ' With view state off, this display carries nothing from one request into the next
            ' through view state.
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR4C8() As TableCell
            Dim cell As New TableCell()
            CellR4C8 = cell
            ' Skin first so the explicit settings for CellR4C8 win over anything the theme set.
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR4C8"
            cell.EnableViewState = False
            cell.Visible = False
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR4C8())
            Return cell
        End Function

        Private Function BuildTagDisplayR4C9() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            TagDisplayR4C9 = display
            ' Me.Page must already be set when this runs, because the display is bound to it
            ' during initialization.
            display.InitializeAsUserControl(Me.Page)
            display.ID = "TagDisplayR4C9"
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR4C9() As TableCell
            Dim cell As New TableCell()
            CellR4C9 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR4C9"
            cell.EnableViewState = False
            cell.Visible = False
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            ' The display goes into CellR4C9 as its child and renders inside that cell.
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR4C9())
            Return cell
        End Function

        Private Function BuildTagDisplayR4C10() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            TagDisplayR4C10 = display
            display.InitializeAsUserControl(Me.Page)
            ' TagDisplayR4C10 and TagDisplayR4C1 are different IDs because IDs are matched as
            ' whole strings.
            display.ID = "TagDisplayR4C10"
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR4C10() As TableCell
            Dim cell As New TableCell()
            CellR4C10 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR4C10"
            cell.EnableViewState = False
            cell.Visible = False
            ' Same inline style as every other cell, so all cells share one border and alignment
            ' unless other code changes a single cell.
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR4C10())
            Return cell
        End Function

        Private Function BuildTagDisplayR4C11() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            TagDisplayR4C11 = display
            display.InitializeAsUserControl(Me.Page)
            ' Last display of row 4, zero-based number 4×12+11 = 59.
            display.ID = "TagDisplayR4C11"
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR4C11() As TableCell
            Dim cell As New TableCell()
            CellR4C11 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR4C11"
            cell.EnableViewState = False
            cell.Visible = False
            ' The cell gets exactly one child, its display, built inside this call.
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR4C11())
            Return cell
        End Function

        Private Sub BuildRow4Cells(cells As TableCellCollection)
            ' Twelve Adds fix the column order of row 4. Cells(0) is CellR4C0 and Cells(11) is
            ' CellR4C11.
            cells.Add(BuildCellR4C0())
            cells.Add(BuildCellR4C1())
            cells.Add(BuildCellR4C2())
            cells.Add(BuildCellR4C3())
            cells.Add(BuildCellR4C4())
            cells.Add(BuildCellR4C5())
            cells.Add(BuildCellR4C6())
            cells.Add(BuildCellR4C7())
            cells.Add(BuildCellR4C8())
            cells.Add(BuildCellR4C9())
            cells.Add(BuildCellR4C10())
            cells.Add(BuildCellR4C11())
        End Sub

        Private Function BuildTableRow4() As TableRow
            Dim row As New TableRow()
            ' TableRow4 is set before its cells exist, so the field points at the row while
            ' BuildRow4Cells fills it.
            TableRow4 = row
            row.ApplyStyleSheetSkin(Me.Page)
            row.ID = "TableRow4"
            row.EnableViewState = False
            ' Row 4 and all of its cells start hidden. Showing a cell in it needs both the row and
            ' the cell set visible.
            row.Visible = False
            BuildRow4Cells(row.Cells)
            Return row
        End Function

        ' Row 5

        Private Function BuildTagDisplayR5C0() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            ' Row 5 starts at zero-based display number 5×12+0 = 60.
            TagDisplayR5C0 = display
            display.InitializeAsUserControl(Me.Page)
            display.ID = "TagDisplayR5C0"
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR5C0() As TableCell
            Dim cell As New TableCell()
            CellR5C0 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR5C0"
            cell.EnableViewState = False
            ' Hidden by default, so CellR5C0 renders nothing until it is shown.
            cell.Visible = False
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR5C0())
            Return cell
        End Function

        Private Function BuildTagDisplayR5C1() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            TagDisplayR5C1 = display
            ' InitializeAsUserControl builds the display's inner tree now, before TagDisplayR5C1
            ' is added to any cell.
            display.InitializeAsUserControl(Me.Page)
            display.ID = "TagDisplayR5C1"
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR5C1() As TableCell
            Dim cell As New TableCell()
            CellR5C1 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR5C1"
            cell.EnableViewState = False
            cell.Visible = False
            ' The border and bottom alignment are set inline on the cell's attributes, after the
            ' skin has been applied.
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR5C1())
            Return cell
        End Function

        Private Function BuildTagDisplayR5C2() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            TagDisplayR5C2 = display
            display.InitializeAsUserControl(Me.Page)
            display.ID = "TagDisplayR5C2"
            ' View state off: values set on TagDisplayR5C2 last only for the request in which they
            ' are set.
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR5C2() As TableCell
            Dim cell As New TableCell()
            CellR5C2 = cell
            ' The skin is applied to CellR5C2 before its explicit settings, so those settings take
            ' precedence.
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR5C2"
            cell.EnableViewState = False
            cell.Visible = False
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR5C2())
            Return cell
        End Function

        Private Function BuildTagDisplayR5C3() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            TagDisplayR5C3 = display
            display.InitializeAsUserControl(Me.Page)
            ' The UniqueID is this control's UniqueID followed by '$TagDisplayR5C3'.
            display.ID = "TagDisplayR5C3"
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR5C3() As TableCell
            Dim cell As New TableCell()
            CellR5C3 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR5C3"
            cell.EnableViewState = False
            cell.Visible = False
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            ' Fourth Add in BuildRow5Cells, so TagDisplayR5C3 renders in Cells(3) of TableRow5.
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR5C3())
            Return cell
        End Function

        Private Function BuildTagDisplayR5C4() As tagdisplay_ascx
            ' A separate display per call, so each of the 120 positions has its own instance.
            Dim display As New tagdisplay_ascx()
            TagDisplayR5C4 = display
            display.InitializeAsUserControl(Me.Page)
            display.ID = "TagDisplayR5C4"
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR5C4() As TableCell
            Dim cell As New TableCell()
            CellR5C4 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            ' ID CellR5C4 equals the field name, so FindControl and the field agree.
            cell.ID = "CellR5C4"
            cell.EnableViewState = False
            cell.Visible = False
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR5C4())
            Return cell
        End Function

        Private Function BuildTagDisplayR5C5() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            ' The field is set before initialization, so TagDisplayR5C5 refers to this display
            ' during its own tree building.
            TagDisplayR5C5 = display
            display.InitializeAsUserControl(Me.Page)
            display.ID = "TagDisplayR5C5"
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR5C5() As TableCell
            Dim cell As New TableCell()
            CellR5C5 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR5C5"
            cell.EnableViewState = False
            cell.Visible = False
            ' Bottom alignment keeps this display on the lower edge of row 5 when neighbouring
            ' cells are taller.
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR5C5())
            Return cell
        End Function

        Private Function BuildTagDisplayR5C6() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            TagDisplayR5C6 = display
            ' Initialization runs the display's FrameworkInitialize, so its children exist by the
            ' time this builder returns.
            display.InitializeAsUserControl(Me.Page)
            display.ID = "TagDisplayR5C6"
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR5C6() As TableCell
            Dim cell As New TableCell()
            CellR5C6 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR5C6"
            ' View state is disabled on CellR5C6 as well, so its Visible value is not carried to
            ' the next request.
            cell.EnableViewState = False
            cell.Visible = False
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR5C6())
            Return cell
        End Function

        Private Function BuildTagDisplayR5C7() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            TagDisplayR5C7 = display
            display.InitializeAsUserControl(Me.Page)
            ' Zero-based display number 5×12+7 = 67.
            display.ID = "TagDisplayR5C7"
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR5C7() As TableCell
            Dim cell As New TableCell()
            CellR5C7 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR5C7"
            cell.EnableViewState = False
            ' Both this cell and TableRow5 must be made visible before CellR5C7 produces a td.
            cell.Visible = False
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR5C7())
            Return cell
        End Function

        Private Function BuildTagDisplayR5C8() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            TagDisplayR5C8 = display
            display.InitializeAsUserControl(Me.Page)
            display.ID = "TagDisplayR5C8"
            ' No view state for TagDisplayR5C8, so it adds no size to the page's view state.
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR5C8() As TableCell
            Dim cell As New TableCell()
            ' CellR5C8 is assigned before the child display is built, so the cell field is set
            ' before the display field.
            CellR5C8 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR5C8"
            cell.EnableViewState = False
            cell.Visible = False
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR5C8())
            Return cell
        End Function

        Private Function BuildTagDisplayR5C9() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            TagDisplayR5C9 = display
            ' Bound to Me.Page during initialization, so this display follows the same page
            ' lifecycle as the rest of the grid.
            display.InitializeAsUserControl(Me.Page)
            display.ID = "TagDisplayR5C9"
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR5C9() As TableCell
            Dim cell As New TableCell()
            CellR5C9 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR5C9"
            cell.EnableViewState = False
            cell.Visible = False
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            ' The tenth Add in BuildRow5Cells puts this display in Cells(9) of TableRow5.
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR5C9())
            Return cell
        End Function

        Private Function BuildTagDisplayR5C10() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            TagDisplayR5C10 = display
            display.InitializeAsUserControl(Me.Page)
            ' A unique ID within this control. A repeat would make FindControl raise a
            ' duplicate-ID HttpException.
            display.ID = "TagDisplayR5C10"
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR5C10() As TableCell
            Dim cell As New TableCell()
            CellR5C10 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR5C10"
            cell.EnableViewState = False
            cell.Visible = False
            ' A 2px border on each side makes CellR5C10 4px wider and 4px taller than its content.
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR5C10())
            Return cell
        End Function

        Private Function BuildTagDisplayR5C11() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            TagDisplayR5C11 = display
            display.InitializeAsUserControl(Me.Page)
            ' Last display of row 5, zero-based number 5×12+11 = 71.
            display.ID = "TagDisplayR5C11"
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR5C11() As TableCell
            Dim cell As New TableCell()
            CellR5C11 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR5C11"
            cell.EnableViewState = False
            ' CellR5C11 starts hidden, like every cell in the grid.
            cell.Visible = False
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR5C11())
            Return cell
        End Function

        Private Sub BuildRow5Cells(cells As TableCellCollection)
            ' Row 5's columns appear in the order of these Adds, from CellR5C0 to CellR5C11.
            cells.Add(BuildCellR5C0())
            cells.Add(BuildCellR5C1())
            cells.Add(BuildCellR5C2())
            cells.Add(BuildCellR5C3())
            cells.Add(BuildCellR5C4())
            cells.Add(BuildCellR5C5())
            cells.Add(BuildCellR5C6())
            cells.Add(BuildCellR5C7())
            cells.Add(BuildCellR5C8())
            cells.Add(BuildCellR5C9())
            cells.Add(BuildCellR5C10())
            cells.Add(BuildCellR5C11())
        End Sub

        Private Function BuildTableRow5() As TableRow
            Dim row As New TableRow()
            ' TableRow5 is set before its cells are built, so the field refers to the row as it is
            ' filled.
            TableRow5 = row
            row.ApplyStyleSheetSkin(Me.Page)
            row.ID = "TableRow5"
            row.EnableViewState = False
            ' While TableRow5 is hidden, none of its 12 cells render, whatever each cell's own
            ' setting.
            row.Visible = False
            BuildRow5Cells(row.Cells)
            Return row
        End Function

        ' Row 6

        Private Function BuildTagDisplayR6C0() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            ' Row 6 opens at zero-based display number 6×12+0 = 72.
            TagDisplayR6C0 = display
            display.InitializeAsUserControl(Me.Page)
            display.ID = "TagDisplayR6C0"
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR6C0() As TableCell
            Dim cell As New TableCell()
            CellR6C0 = cell
            ' The skin is applied before the explicit settings for CellR6C0, so the explicit
            ' settings override it.
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR6C0"
            cell.EnableViewState = False
            cell.Visible = False
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR6C0())
            Return cell
        End Function

        Private Function BuildTagDisplayR6C1() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            TagDisplayR6C1 = display
            ' The display is initialized against this control's page, which must already be set
            ' when this runs.
            display.InitializeAsUserControl(Me.Page)
            display.ID = "TagDisplayR6C1"
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR6C1() As TableCell
            Dim cell As New TableCell()
            CellR6C1 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR6C1"
            cell.EnableViewState = False
            ' Hidden until other code shows it, and TableRow6 must be visible too.
            cell.Visible = False
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR6C1())
            Return cell
        End Function

        Private Function BuildTagDisplayR6C2() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            TagDisplayR6C2 = display
            display.InitializeAsUserControl(Me.Page)
            ' IDs in this naming scope must not repeat. TagDisplayR6C2 appears only once in the
            ' R<row>C<column> pattern.
            display.ID = "TagDisplayR6C2"
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR6C2() As TableCell
            Dim cell As New TableCell()
            CellR6C2 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR6C2"
            cell.EnableViewState = False
            cell.Visible = False
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            ' AddParsedSubObject makes the display the cell's child, so it renders inside
            ' CellR6C2.
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR6C2())
            Return cell
        End Function

        Private Function BuildTagDisplayR6C3() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            TagDisplayR6C3 = display
            display.InitializeAsUserControl(Me.Page)
            display.ID = "TagDisplayR6C3"
            ' View state off, so anything set on TagDisplayR6C3 must be set again on each request.
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR6C3() As TableCell
            Dim cell As New TableCell()
            CellR6C3 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR6C3"
            cell.EnableViewState = False
            cell.Visible = False
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            ' Twelve cells of 4px border each give row 6 an extra 12 × 4 = 48px of width beyond
            ' the content.
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR6C3())
            Return cell
        End Function

        Private Function BuildTagDisplayR6C4() As tagdisplay_ascx
            ' A new display per call, so each position in row 6 gets its own instance.
            Dim display As New tagdisplay_ascx()
            TagDisplayR6C4 = display
            display.InitializeAsUserControl(Me.Page)
            display.ID = "TagDisplayR6C4"
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR6C4() As TableCell
            Dim cell As New TableCell()
            CellR6C4 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            ' ID and field both read CellR6C4, so either way of reaching the cell gives the same
            ' object.
            cell.ID = "CellR6C4"
            cell.EnableViewState = False
            cell.Visible = False
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR6C4())
            Return cell
        End Function

        Private Function BuildTagDisplayR6C5() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            ' The field is set before InitializeAsUserControl, so TagDisplayR6C5 is valid while
            ' the display initializes.
            TagDisplayR6C5 = display
            display.InitializeAsUserControl(Me.Page)
            display.ID = "TagDisplayR6C5"
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR6C5() As TableCell
            Dim cell As New TableCell()
            CellR6C5 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR6C5"
            cell.EnableViewState = False
            cell.Visible = False
            ' Bottom alignment keeps this display level with its neighbours in row 6 at the lower
            ' edge.
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR6C5())
            Return cell
        End Function

        Private Function BuildTagDisplayR6C6() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            TagDisplayR6C6 = display
            ' The display's own tree is built here, before it is given an ID or a parent cell.
            display.InitializeAsUserControl(Me.Page)
            display.ID = "TagDisplayR6C6"
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR6C6() As TableCell
            Dim cell As New TableCell()
            CellR6C6 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR6C6"
            ' View state off on the cell, so a Visible change on CellR6C6 is not restored after a
            ' postback.
            cell.EnableViewState = False
            cell.Visible = False
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR6C6())
            Return cell
        End Function

        Private Function BuildTagDisplayR6C7() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            TagDisplayR6C7 = display
            display.InitializeAsUserControl(Me.Page)
            ' Zero-based display number 6×12+7 = 79.
            display.ID = "TagDisplayR6C7"
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR6C7() As TableCell
            Dim cell As New TableCell()
            CellR6C7 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR6C7"
            cell.EnableViewState = False
            ' The cell renders no td until both it and TableRow6 are visible.
            cell.Visible = False
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR6C7())
            Return cell
        End Function

        Private Function BuildTagDisplayR6C8() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            TagDisplayR6C8 = display
            display.InitializeAsUserControl(Me.Page)
            display.ID = "TagDisplayR6C8"
            ' Without view state, this display's settings are not saved into the page between
            ' requests.
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR6C8() As TableCell
            Dim cell As New TableCell()
            CellR6C8 = cell
            ' Theme skin before explicit settings, so the explicit settings for CellR6C8 win.
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR6C8"
            cell.EnableViewState = False
            cell.Visible = False
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR6C8())
            Return cell
        End Function

        Private Function BuildTagDisplayR6C9() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            TagDisplayR6C9 = display
            ' Passing Me.Page binds TagDisplayR6C9 to this table's page before it is placed in a
            ' cell.
            display.InitializeAsUserControl(Me.Page)
            display.ID = "TagDisplayR6C9"
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR6C9() As TableCell
            Dim cell As New TableCell()
            CellR6C9 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR6C9"
            cell.EnableViewState = False
            cell.Visible = False
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            ' The tenth Add in BuildRow6Cells puts this display in Cells(9) of TableRow6.
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR6C9())
            Return cell
        End Function

        Private Function BuildTagDisplayR6C10() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            TagDisplayR6C10 = display
            display.InitializeAsUserControl(Me.Page)
            ' TagDisplayR6C10 is distinct from TagDisplayR6C1 because IDs are compared whole.
            display.ID = "TagDisplayR6C10"
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR6C10() As TableCell
            Dim cell As New TableCell()
            CellR6C10 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR6C10"
            cell.EnableViewState = False
            cell.Visible = False
            ' The same inline style as every other cell gives each cell the same 2px border and
            ' bottom alignment.
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR6C10())
            Return cell
        End Function

        Private Function BuildTagDisplayR6C11() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            TagDisplayR6C11 = display
            display.InitializeAsUserControl(Me.Page)
            ' Last display of row 6, zero-based number 6×12+11 = 83.
            display.ID = "TagDisplayR6C11"
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR6C11() As TableCell
            Dim cell As New TableCell()
            CellR6C11 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR6C11"
            cell.EnableViewState = False
            cell.Visible = False
            ' Starts hidden, so position 11 of row 6 produces no markup until it is shown.
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR6C11())
            Return cell
        End Function

        Private Sub BuildRow6Cells(cells As TableCellCollection)
            ' These Adds set row 6's column order: Cells(0) is CellR6C0 and Cells(11) is
            ' CellR6C11.
            cells.Add(BuildCellR6C0())
            cells.Add(BuildCellR6C1())
            cells.Add(BuildCellR6C2())
            cells.Add(BuildCellR6C3())
            cells.Add(BuildCellR6C4())
            cells.Add(BuildCellR6C5())
            cells.Add(BuildCellR6C6())
            cells.Add(BuildCellR6C7())
            cells.Add(BuildCellR6C8())
            cells.Add(BuildCellR6C9())
            cells.Add(BuildCellR6C10())
            cells.Add(BuildCellR6C11())
        End Sub

        Private Function BuildTableRow6() As TableRow
            Dim row As New TableRow()
            ' TableRow6 is assigned before BuildRow6Cells adds any cells, so the field refers to
            ' the row throughout.
            TableRow6 = row
            row.ApplyStyleSheetSkin(Me.Page)
            row.ID = "TableRow6"
            row.EnableViewState = False
            ' Hidden row, so all cells of row 6 stay out of the output until it is shown.
            row.Visible = False
            BuildRow6Cells(row.Cells)
            Return row
        End Function

        ' Row 7

        Private Function BuildTagDisplayR7C0() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            ' Row 7 begins at zero-based display number 7×12+0 = 84.
            TagDisplayR7C0 = display
            display.InitializeAsUserControl(Me.Page)
            display.ID = "TagDisplayR7C0"
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR7C0() As TableCell
            Dim cell As New TableCell()
            CellR7C0 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR7C0"
            cell.EnableViewState = False
            ' CellR7C0 renders only once it and TableRow7 are both visible.
            cell.Visible = False
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR7C0())
            Return cell
        End Function

        Private Function BuildTagDisplayR7C1() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            TagDisplayR7C1 = display
            ' Initialization builds this display's inner controls before it gets an ID or a
            ' parent.
            display.InitializeAsUserControl(Me.Page)
            display.ID = "TagDisplayR7C1"
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR7C1() As TableCell
            Dim cell As New TableCell()
            CellR7C1 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR7C1"
            cell.EnableViewState = False
            cell.Visible = False
            ' The border and alignment are written inline to the cell's attributes, after the
            ' skin.
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR7C1())
            Return cell
        End Function

        Private Function BuildTagDisplayR7C2() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            TagDisplayR7C2 = display
            display.InitializeAsUserControl(Me.Page)
            display.ID = "TagDisplayR7C2"
            ' No view state for TagDisplayR7C2, so its settings last for the current request only.
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR7C2() As TableCell
            Dim cell As New TableCell()
            CellR7C2 = cell
            ' The skin is applied before the explicit settings on CellR7C3, so they override it.
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR7C2"
            cell.EnableViewState = False
            cell.Visible = False
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR7C2())
            Return cell
        End Function

        Private Function BuildTagDisplayR7C3() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            TagDisplayR7C3 = display
            display.InitializeAsUserControl(Me.Page)
            ' UniqueID is this control's UniqueID followed by '$TagDisplayR7C3'.
            display.ID = "TagDisplayR7C3"
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR7C3() As TableCell
            Dim cell As New TableCell()
            CellR7C3 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR7C3"
            cell.EnableViewState = False
            cell.Visible = False
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            ' TagDisplayR7C3 becomes the only child of CellR7C3 through this call.
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR7C3())
            Return cell
        End Function

        Private Function BuildTagDisplayR7C4() As tagdisplay_ascx
            ' Each call returns a separate display, and each cell builder calls this once, giving
            ' one display per position.
            Dim display As New tagdisplay_ascx()
            TagDisplayR7C4 = display
            display.InitializeAsUserControl(Me.Page)
            display.ID = "TagDisplayR7C4"
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR7C4() As TableCell
            Dim cell As New TableCell()
            CellR7C4 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            ' The ID matches the field CellR7C4, so lookups by ID and by field reach the same
            ' cell.
            cell.ID = "CellR7C4"
            cell.EnableViewState = False
            cell.Visible = False
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR7C4())
            Return cell
        End Function

        Private Function BuildTagDisplayR7C5() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            ' The field is set before initialization, so TagDisplayR7C5 refers to the display
            ' while it initializes.
            TagDisplayR7C5 = display
            display.InitializeAsUserControl(Me.Page)
            display.ID = "TagDisplayR7C5"
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR7C5() As TableCell
            Dim cell As New TableCell()
            CellR7C5 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR7C5"
            cell.EnableViewState = False
            cell.Visible = False
            ' Bottom alignment keeps this display level with the other displays in row 7 at their
            ' lower edge.
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR7C5())
            Return cell
        End Function

        Private Function BuildTagDisplayR7C6() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            TagDisplayR7C6 = display
            ' FrameworkInitialize of the display runs here, so its tree exists before the display
            ' is added to CellR7C6.
            display.InitializeAsUserControl(Me.Page)
            display.ID = "TagDisplayR7C6"
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR7C6() As TableCell
            Dim cell As New TableCell()
            CellR7C6 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR7C6"
            ' View state off, so a Visible set on CellR7C6 does not carry into the next postback.
            cell.EnableViewState = False
            cell.Visible = False
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR7C6())
            Return cell
        End Function

        Private Function BuildTagDisplayR7C7() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            TagDisplayR7C7 = display
            display.InitializeAsUserControl(Me.Page)
            ' Zero-based display number 7×12+7 = 91.
            display.ID = "TagDisplayR7C7"
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR7C7() As TableCell
            Dim cell As New TableCell()
            CellR7C7 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR7C7"
            cell.EnableViewState = False
            ' Hidden by default. The parent row's visibility also applies to this cell.
            cell.Visible = False
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR7C7())
            Return cell
        End Function

        Private Function BuildTagDisplayR7C8() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            TagDisplayR7C8 = display
            display.InitializeAsUserControl(Me.Page)
            display.ID = "TagDisplayR7C8"
            ' With view state disabled, TagDisplayR7C8 adds nothing to the page's view state
            ' field.
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR7C8() As TableCell
            Dim cell As New TableCell()
            ' CellR7C8 is assigned before its display is built, so the cell field is filled first.
            CellR7C8 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR7C8"
            cell.EnableViewState = False
            cell.Visible = False
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR7C8())
            Return cell
        End Function

        Private Function BuildTagDisplayR7C9() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            TagDisplayR7C9 = display
            ' This display shares Me.Page with every other display in the grid and follows that
            ' page's lifecycle.
            display.InitializeAsUserControl(Me.Page)
            display.ID = "TagDisplayR7C9"
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR7C9() As TableCell
            Dim cell As New TableCell()
            CellR7C9 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR7C9"
            cell.EnableViewState = False
            cell.Visible = False
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            ' The tenth Add in BuildRow7Cells places this display in Cells(9) of TableRow7.
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR7C9())
            Return cell
        End Function

        Private Function BuildTagDisplayR7C10() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            TagDisplayR7C10 = display
            display.InitializeAsUserControl(Me.Page)
            ' Must stay unique within this control. A repeat would make FindControl raise a
            ' duplicate-ID HttpException.
            display.ID = "TagDisplayR7C10"
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR7C10() As TableCell
            Dim cell As New TableCell()
            CellR7C10 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR7C10"
            cell.EnableViewState = False
            cell.Visible = False
            ' CellR7C10's 2px border adds 4px to each dimension on top of its content.
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR7C10())
            Return cell
        End Function

        Private Function BuildTagDisplayR7C11() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            TagDisplayR7C11 = display
            display.InitializeAsUserControl(Me.Page)
            ' Last display of row 7, zero-based number 7×12+11 = 95.
            display.ID = "TagDisplayR7C11"
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR7C11() As TableCell
            Dim cell As New TableCell()
            CellR7C11 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR7C11"
            cell.EnableViewState = False
            ' CellR7C11 starts hidden like every other cell and renders nothing until it is shown.
            cell.Visible = False
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR7C11())
            Return cell
        End Function

        Private Sub BuildRow7Cells(cells As TableCellCollection)
            ' The order of these Adds sets the left-to-right order of row 7's cells.
            cells.Add(BuildCellR7C0())
            cells.Add(BuildCellR7C1())
            cells.Add(BuildCellR7C2())
            cells.Add(BuildCellR7C3())
            cells.Add(BuildCellR7C4())
            cells.Add(BuildCellR7C5())
            cells.Add(BuildCellR7C6())
            cells.Add(BuildCellR7C7())
            cells.Add(BuildCellR7C8())
            cells.Add(BuildCellR7C9())
            cells.Add(BuildCellR7C10())
            cells.Add(BuildCellR7C11())
        End Sub

        Private Function BuildTableRow7() As TableRow
            Dim row As New TableRow()
            ' TableRow7 is set before its cells are added, so the field is the same row that
            ' renders.
            TableRow7 = row
            row.ApplyStyleSheetSkin(Me.Page)
            row.ID = "TableRow7"
            row.EnableViewState = False
            ' Row 7 stays out of the output, with all its cells, until this is set True.
            row.Visible = False
            BuildRow7Cells(row.Cells)
            Return row
        End Function

        ' Row 8

        Private Function BuildTagDisplayR8C0() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            ' Row 8 starts at zero-based display number 8×12+0 = 96.
            TagDisplayR8C0 = display
            display.InitializeAsUserControl(Me.Page)
            display.ID = "TagDisplayR8C0"
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR8C0() As TableCell
            Dim cell As New TableCell()
            CellR8C0 = cell
            ' The skin is applied before the explicit settings for CellR8C0, so those settings
            ' override the theme.
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR8C0"
            cell.EnableViewState = False
            cell.Visible = False
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR8C0())
            Return cell
        End Function

        Private Function BuildTagDisplayR8C1() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            TagDisplayR8C1 = display
            ' Initialized against Me.Page, so TagDisplayR8C1 joins the page before any cell holds
            ' it.
            display.InitializeAsUserControl(Me.Page)
            display.ID = "TagDisplayR8C1"
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR8C1() As TableCell
            Dim cell As New TableCell()
            CellR8C1 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR8C1"
            cell.EnableViewState = False
            ' Hidden until shown, and TableRow8 must be visible as well.
            cell.Visible = False
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR8C1())
            Return cell
        End Function

        Private Function BuildTagDisplayR8C2() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            TagDisplayR8C2 = display
            display.InitializeAsUserControl(Me.Page)
            ' This ID appears once in this naming container, as FindControl requires.
            display.ID = "TagDisplayR8C2"
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR8C2() As TableCell
            Dim cell As New TableCell()
            CellR8C2 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR8C2"
            cell.EnableViewState = False
            cell.Visible = False
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            ' The display is made the cell's child here, so it renders inside CellR8C2.
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR8C2())
            Return cell
        End Function

        Private Function BuildTagDisplayR8C3() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            TagDisplayR8C3 = display
            display.InitializeAsUserControl(Me.Page)
            display.ID = "TagDisplayR8C3"
            ' View state off, so TagDisplayR8C3 has to be set up again on each request.
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR8C3() As TableCell
            Dim cell As New TableCell()
            CellR8C3 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR8C3"
            cell.EnableViewState = False
            cell.Visible = False
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            ' Across row 8, twelve 4px cell borders add 12 × 4 = 48px of width.
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR8C3())
            Return cell
        End Function

        Private Function BuildTagDisplayR8C4() As tagdisplay_ascx
            ' Constructs a separate display each call, so row 8, column 4 has its own instance.
            Dim display As New tagdisplay_ascx()
            TagDisplayR8C4 = display
            display.InitializeAsUserControl(Me.Page)
            display.ID = "TagDisplayR8C4"
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR8C4() As TableCell
            Dim cell As New TableCell()
            CellR8C4 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            ' The ID CellR8C4 matches its field, so lookup by ID returns the field's object.
            cell.ID = "CellR8C4"
            cell.EnableViewState = False
            cell.Visible = False
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR8C4())
            Return cell
        End Function

        Private Function BuildTagDisplayR8C5() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            ' TagDisplayR8C5 is assigned before InitializeAsUserControl, so the field is valid
            ' while the display initializes.
            TagDisplayR8C5 = display
            display.InitializeAsUserControl(Me.Page)
            display.ID = "TagDisplayR8C5"
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR8C5() As TableCell
            Dim cell As New TableCell()
            CellR8C5 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR8C5"
            cell.EnableViewState = False
            cell.Visible = False
            ' Bottom alignment keeps this display level with row 8's other displays at their lower
            ' edge.
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR8C5())
            Return cell
        End Function

        Private Function BuildTagDisplayR8C6() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            TagDisplayR8C6 = display
            ' The inner tree of the display is built here, before it is named or added to a cell.
            display.InitializeAsUserControl(Me.Page)
            display.ID = "TagDisplayR8C6"
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR8C6() As TableCell
            Dim cell As New TableCell()
            CellR8C6 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR8C6"
            ' View state off on CellR8C6, so its Visible value is not restored on postback.
            cell.EnableViewState = False
            cell.Visible = False
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR8C6())
            Return cell
        End Function

        Private Function BuildTagDisplayR8C7() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            TagDisplayR8C7 = display
            display.InitializeAsUserControl(Me.Page)
            ' Zero-based display number 8×12+7 = 103.
            display.ID = "TagDisplayR8C7"
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR8C7() As TableCell
            Dim cell As New TableCell()
            CellR8C7 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR8C7"
            cell.EnableViewState = False
            ' Both CellR8C7 and TableRow8 must be visible before this td renders.
            cell.Visible = False
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR8C7())
            Return cell
        End Function

        Private Function BuildTagDisplayR8C8() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            TagDisplayR8C8 = display
            display.InitializeAsUserControl(Me.Page)
            display.ID = "TagDisplayR8C8"
            ' TagDisplayR8C8 keeps no view state, so every request must supply what it shows.
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR8C8() As TableCell
            Dim cell As New TableCell()
            CellR8C8 = cell
            ' Skin first, so the explicit settings for CellR8C8 override the theme.
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR8C8"
            cell.EnableViewState = False
            cell.Visible = False
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR8C8())
            Return cell
        End Function

        Private Function BuildTagDisplayR8C9() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            TagDisplayR8C9 = display
            ' Me.Page binds this display to the page that hosts the table.
            display.InitializeAsUserControl(Me.Page)
            display.ID = "TagDisplayR8C9"
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR8C9() As TableCell
            Dim cell As New TableCell()
            CellR8C9 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR8C9"
            cell.EnableViewState = False
            cell.Visible = False
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            ' The tenth Add of BuildRow8Cells makes this display part of Cells(9) in TableRow8.
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR8C9())
            Return cell
        End Function

        Private Function BuildTagDisplayR8C10() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            TagDisplayR8C10 = display
            display.InitializeAsUserControl(Me.Page)
            ' IDs are compared whole, so TagDisplayR8C10 does not clash with TagDisplayR8C1.
            display.ID = "TagDisplayR8C10"
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR8C10() As TableCell
            Dim cell As New TableCell()
            CellR8C10 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR8C10"
            cell.EnableViewState = False
            cell.Visible = False
            ' All cells share this inline style string, so the grid's border and alignment stay
            ' uniform unless a single cell is changed.
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR8C10())
            Return cell
        End Function

        Private Function BuildTagDisplayR8C11() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            TagDisplayR8C11 = display
            display.InitializeAsUserControl(Me.Page)
            ' Last display of row 8, zero-based number 8×12+11 = 107.
            display.ID = "TagDisplayR8C11"
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR8C11() As TableCell
            Dim cell As New TableCell()
            CellR8C11 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR8C11"
            cell.EnableViewState = False
            cell.Visible = False
            ' The only child of CellR8C11 is the display built in this call.
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR8C11())
            Return cell
        End Function

        Private Sub BuildRow8Cells(cells As TableCellCollection)
            ' Column order of row 8 follows these Adds, CellR8C0 first and CellR8C11 last.
            cells.Add(BuildCellR8C0())
            cells.Add(BuildCellR8C1())
            cells.Add(BuildCellR8C2())
            cells.Add(BuildCellR8C3())
            cells.Add(BuildCellR8C4())
            cells.Add(BuildCellR8C5())
            cells.Add(BuildCellR8C6())
            cells.Add(BuildCellR8C7())
            cells.Add(BuildCellR8C8())
            cells.Add(BuildCellR8C9())
            cells.Add(BuildCellR8C10())
            cells.Add(BuildCellR8C11())
        End Sub

        Private Function BuildTableRow8() As TableRow
            Dim row As New TableRow()
            ' TableRow8 is set before any cell is added to it, so the field refers to the row
            ' while BuildRow8Cells runs.
            TableRow8 = row
            row.ApplyStyleSheetSkin(Me.Page)
            row.ID = "TableRow8"
            row.EnableViewState = False
            ' A hidden row hides all 12 of its cells whatever their own Visible value.
            row.Visible = False
            BuildRow8Cells(row.Cells)
            Return row
        End Function

        ' Row 9

        Private Function BuildTagDisplayR9C0() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            ' Row 9, the last row, starts at zero-based display number 9×12+0 = 108.
            TagDisplayR9C0 = display
            display.InitializeAsUserControl(Me.Page)
            display.ID = "TagDisplayR9C0"
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR9C0() As TableCell
            Dim cell As New TableCell()
            CellR9C0 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR9C0"
            cell.EnableViewState = False
            ' CellR9C0 starts hidden, so it produces no td until it is shown.
            cell.Visible = False
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR9C0())
            Return cell
        End Function

        Private Function BuildTagDisplayR9C1() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            TagDisplayR9C1 = display
            ' InitializeAsUserControl runs the display's tree building now, before TagDisplayR9C1
            ' gets a parent.
            display.InitializeAsUserControl(Me.Page)
            display.ID = "TagDisplayR9C1"
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR9C1() As TableCell
            Dim cell As New TableCell()
            CellR9C1 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR9C1"
            cell.EnableViewState = False
            cell.Visible = False
            ' The inline style goes through IAttributeAccessor into the cell's attributes and is
            ' applied after the skin.
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR9C1())
            Return cell
        End Function

        Private Function BuildTagDisplayR9C2() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            TagDisplayR9C2 = display
            display.InitializeAsUserControl(Me.Page)
            display.ID = "TagDisplayR9C2"
            ' View state off, so TagDisplayR9C2's settings apply only within one request.
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR9C2() As TableCell
            Dim cell As New TableCell()
            CellR9C2 = cell
            ' The skin is applied to CellR9C3 before its explicit settings, so those settings
            ' override it.
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR9C2"
            cell.EnableViewState = False
            cell.Visible = False
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR9C2())
            Return cell
        End Function

        Private Function BuildTagDisplayR9C3() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            TagDisplayR9C3 = display
            display.InitializeAsUserControl(Me.Page)
            ' UniqueID is this control's UniqueID plus '$TagDisplayR9C3'.
            display.ID = "TagDisplayR9C3"
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR9C3() As TableCell
            Dim cell As New TableCell()
            CellR9C3 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR9C3"
            cell.EnableViewState = False
            cell.Visible = False
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            ' The fourth Add in BuildRow9Cells puts this display in Cells(3) of TableRow9.
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR9C3())
            Return cell
        End Function

        Private Function BuildTagDisplayR9C4() As tagdisplay_ascx
            ' Every call makes a new display, so this position's instance is never shared.
            Dim display As New tagdisplay_ascx()
            TagDisplayR9C4 = display
            display.InitializeAsUserControl(Me.Page)
            display.ID = "TagDisplayR9C4"
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR9C4() As TableCell
            Dim cell As New TableCell()
            CellR9C4 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            ' CellR9C4 is both the ID and the field name, so the two ways of reaching the cell
            ' agree.
            cell.ID = "CellR9C4"
            cell.EnableViewState = False
            cell.Visible = False
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR9C4())
            Return cell
        End Function

        Private Function BuildTagDisplayR9C5() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            ' The field is set before initialization, so TagDisplayR9C5 is valid during its own
            ' setup.
            TagDisplayR9C5 = display
            display.InitializeAsUserControl(Me.Page)
            display.ID = "TagDisplayR9C5"
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR9C5() As TableCell
            Dim cell As New TableCell()
            CellR9C5 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR9C5"
            cell.EnableViewState = False
            cell.Visible = False
            ' Bottom alignment lines this display up with the rest of row 9 along their lower
            ' edges.
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR9C5())
            Return cell
        End Function

        Private Function BuildTagDisplayR9C6() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            TagDisplayR9C6 = display
            ' The display is initialized here and its children are built before it is added to
            ' CellR9C6.
            display.InitializeAsUserControl(Me.Page)
            display.ID = "TagDisplayR9C6"
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR9C6() As TableCell
            Dim cell As New TableCell()
            CellR9C6 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR9C6"
            ' Without view state on CellR9C6, a Visible change is not restored on the next
            ' request.
            cell.EnableViewState = False
            cell.Visible = False
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR9C6())
            Return cell
        End Function

        Private Function BuildTagDisplayR9C7() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            TagDisplayR9C7 = display
            display.InitializeAsUserControl(Me.Page)
            ' Zero-based display number 9×12+7 = 115.
            display.ID = "TagDisplayR9C7"
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR9C7() As TableCell
            Dim cell As New TableCell()
            CellR9C7 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR9C7"
            cell.EnableViewState = False
            ' The cell and TableRow9 both start hidden, so both must be switched on for this cell
            ' to render.
            cell.Visible = False
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR9C7())
            Return cell
        End Function

        Private Function BuildTagDisplayR9C8() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            TagDisplayR9C8 = display
            display.InitializeAsUserControl(Me.Page)
            display.ID = "TagDisplayR9C8"
            ' TagDisplayR9C8 keeps no view state, so it adds nothing to the page's view state.
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR9C8() As TableCell
            Dim cell As New TableCell()
            ' The cell field is assigned before the display builder runs, so CellR9C8 is set
            ' first.
            CellR9C8 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR9C8"
            cell.EnableViewState = False
            cell.Visible = False
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR9C8())
            Return cell
        End Function

        Private Function BuildTagDisplayR9C9() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            TagDisplayR9C9 = display
            ' Bound to Me.Page during initialization, like every other display in this grid.
            display.InitializeAsUserControl(Me.Page)
            display.ID = "TagDisplayR9C9"
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR9C9() As TableCell
            Dim cell As New TableCell()
            CellR9C9 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR9C9"
            cell.EnableViewState = False
            cell.Visible = False
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            ' The tenth Add of BuildRow9Cells places this display in Cells(9) of TableRow9.
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR9C9())
            Return cell
        End Function

        Private Function BuildTagDisplayR9C10() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            TagDisplayR9C10 = display
            display.InitializeAsUserControl(Me.Page)
            ' A repeat of this ID in the naming container would make FindControl raise a
            ' duplicate-ID HttpException.
            display.ID = "TagDisplayR9C10"
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR9C10() As TableCell
            Dim cell As New TableCell()
            CellR9C10 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR9C10"
            cell.EnableViewState = False
            cell.Visible = False
            ' The 2px border gives CellR9C10 4px more width and 4px more height than its content.
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR9C10())
            Return cell
        End Function

        Private Function BuildTagDisplayR9C11() As tagdisplay_ascx
            Dim display As New tagdisplay_ascx()
            TagDisplayR9C11 = display
            display.InitializeAsUserControl(Me.Page)
            ' The final display of the grid, zero-based number 9×12+11 = 119. It is the 120th and
            ' last.
            display.ID = "TagDisplayR9C11"
            display.EnableViewState = False
            Return display
        End Function

        Private Function BuildCellR9C11() As TableCell
            Dim cell As New TableCell()
            CellR9C11 = cell
            cell.ApplyStyleSheetSkin(Me.Page)
            cell.ID = "CellR9C11"
            cell.EnableViewState = False
            ' The grid's last cell starts hidden like all the others.
            cell.Visible = False
            CType(cell, IAttributeAccessor).SetAttribute("style", "border:gray 2px solid; vertical-align:bottom")
            CType(cell, IParserAccessor).AddParsedSubObject(BuildTagDisplayR9C11())
            Return cell
        End Function

        Private Sub BuildRow9Cells(cells As TableCellCollection)
            ' These twelve Adds set the column order of the bottom row, CellR9C0 to CellR9C11.
            cells.Add(BuildCellR9C0())
            cells.Add(BuildCellR9C1())
            cells.Add(BuildCellR9C2())
            cells.Add(BuildCellR9C3())
            cells.Add(BuildCellR9C4())
            cells.Add(BuildCellR9C5())
            cells.Add(BuildCellR9C6())
            cells.Add(BuildCellR9C7())
            cells.Add(BuildCellR9C8())
            cells.Add(BuildCellR9C9())
            cells.Add(BuildCellR9C10())
            cells.Add(BuildCellR9C11())
        End Sub

        Private Function BuildTableRow9() As TableRow
            Dim row As New TableRow()
            ' TableRow9 is assigned before its cells are built, so the field is the row that
            ' renders.
            TableRow9 = row
            row.ApplyStyleSheetSkin(Me.Page)
            row.ID = "TableRow9"
            row.EnableViewState = False
            ' Hidden like the other nine rows, so an unused row leaves no markup.
            row.Visible = False
            BuildRow9Cells(row.Cells)
            Return row
        End Function

        ' Table

        Private Sub BuildTableRows(rows As TableRowCollection)
            ' Rows are appended top to bottom, so Rows(r) of myTable is TableRow r. Reordering
            ' these lines reorders the rows on screen while their IDs stay the same.
            rows.Add(BuildTableRow0())
            rows.Add(BuildTableRow1())
            rows.Add(BuildTableRow2())
            rows.Add(BuildTableRow3())
            rows.Add(BuildTableRow4())
            rows.Add(BuildTableRow5())
            rows.Add(BuildTableRow6())
            rows.Add(BuildTableRow7())
            rows.Add(BuildTableRow8())
            ' After this Add the table holds 10 rows of 12 cells, 120 cells with 120 displays in
            ' all.
            rows.Add(BuildTableRow9())
        End Sub

        Private Function BuildMyTable() As Table
            ' The table is the single root of the grid. Every row, cell and display is created
            ' beneath it before it is returned.
            Dim grid As New Table()
            myTable = grid
            ' The Table skin is applied before the explicit settings below, so those settings
            ' override it.
            grid.ApplyStyleSheetSkin(Me.Page)
            grid.ID = "myTable"
            ' View state off at the table level, so the whole grid rebuilds the same way on every
            ' request.
            grid.EnableViewState = False
            ' No table border and no grid lines, so the only visible lines come from each cell's
            ' own 2px gray border.
            grid.BorderStyle = BorderStyle.None
            grid.GridLines = GridLines.None
            ' An inline padding of 0px on the table element, in addition to the CellPadding and
            ' CellSpacing settings below.
            CType(grid, IAttributeAccessor).SetAttribute("style", "padding:0px")
            ' Zero cell padding puts each display directly against its cell's border.
            grid.CellPadding = 0
            ' Zero cell spacing leaves no gap between neighbouring cells' borders.
            grid.CellSpacing = 0
            ' Rows are added after the table is configured, so every row joins a table whose
            ' settings are already in place.
            BuildTableRows(grid.Rows)
            Return grid
        End Function

        Private Sub BuildControlTree(control As tagtable_ascx)
            ' The whole grid is built before anything is added to this control, so the fields are
            ' all set once the tree is attached.
            Dim grid As Table = BuildMyTable()
            ' AddParsedSubObject is reached through IParserAccessor, which adds each object as a
            ' child control in call order.
            Dim parser As IParserAccessor = control
            ' The table is added first, so it renders before the line break that follows it.
            parser.AddParsedSubObject(grid)
            ' A literal carriage return and line feed after the table. It is the last child, so it
            ' renders after the grid.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf))
        End Sub

        Protected Overrides Sub FrameworkInitialize()
            ' The base class runs its own FrameworkInitialize first, and only then is the grid
            ' built on top of it.
            MyBase.FrameworkInitialize()
            ' The tree is built here, during FrameworkInitialize, before the control's Init
            ' events. Every grid field is therefore set before lifecycle handlers that run after
            ' it.
            BuildControlTree(Me)
        End Sub
    End Class
End Namespace
