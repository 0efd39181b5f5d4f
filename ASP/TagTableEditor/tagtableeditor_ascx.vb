Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls

Namespace ASP
<System.Runtime.CompilerServices.CompilerGlobalScope()> _
Partial Public Class tagtableeditor_ascx
    Inherits RalteLio.TagTableEditor

    ''' <summary>
    ''' Shared, so there is one flag for the whole type across every instance and request in the
    ''' application domain, not one per control. It starts False, and the constructor is the only
    ''' code here that reads or sets it.
    ''' </summary>
    Private Shared __initialized As Boolean

    ''' <summary>
    ''' DebuggerNonUserCode tells the debugger that this member is not user code, so stepping with
    ''' Just My Code enabled passes over it. The same attribute sits on every builder below.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        ' The base constructor runs first, so whatever the base class sets up already exists
        ' before this instance sets its virtual path.
        MyBase.New()
        ' Set before any child is built, so relative URLs inside this control resolve against
        ' TagTableEditor.ascx rather than the hosting page.
        Me.AppRelativeVirtualPath = "~/TagTableEditor.ascx"
        ' The flag is read and written without a lock. Two requests that construct the control at
        ' the same moment can both see False, and both then assign True, which leaves the same end
        ' state.
        If Not __initialized Then
            ' The branch only flips the flag, so the first construction and later ones do the same
            ' work.
            __initialized = True
        End If
    End Sub

#Region "Properties"

    ''' <summary>
    ''' Each read goes through Me.Context. If Context is Nothing, reading Profile throws
    ''' NullReferenceException before the cast is tried.
    ''' </summary>
    Protected ReadOnly Property Profile() As System.Web.Profile.DefaultProfile
        Get
            ' The cast throws InvalidCastException when the configured profile type is neither
            ' DefaultProfile nor derived from it.
            Return CType(Me.Context.Profile, System.Web.Profile.DefaultProfile)
        End Get
    End Property

    ''' <summary>
    ''' Returning False turns off automatic wiring of handlers named like Page_Load. Lifecycle
    ''' handlers in this class run only when attached explicitly, for example with Handles.
    ''' </summary>
    Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
        Get
            ' The value is a constant, so the setting is the same for every instance and every
            ' request.
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Returns the HttpApplication object that is serving the current request. It is read again
    ''' from Context on each access rather than cached in a field.
    ''' </summary>
    Protected ReadOnly Property ApplicationInstance() As HttpApplication
        Get
            ' As with Profile, there must be a current Context when this runs, or the member
            ' access fails.
            Return Me.Context.ApplicationInstance
        End Get
    End Property

#End Region


#Region " Control Builders "

    ''' <summary>
    ''' Each builder creates one control, stores it in its member, sets its properties and returns
    ''' it. The returned control joins the control tree only when a caller adds it to a parent.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlColCountField() As HiddenField
        ' A HiddenField renders as a hidden input, so its Value goes out with the page and returns
        ' with the form post.
        Dim __ctrl As New HiddenField()
        ' Keeps a reference in the member of the same name, so other code can read the column
        ' count through it.
        ColCountField = __ctrl
        ' This control is a user control and therefore a naming container, so the rendered name
        ' and client ID get this control's own ID as a prefix. Two editors on one page then keep
        ' separate counts.
        __ctrl.ID = "ColCountField"
        ' Starts at "1" to match the single column shown at first, CellR0C1. On postback the value
        ' sent back by the browser replaces this default, so the count survives round trips.
        __ctrl.Value = "1"
        ' Unlike the link and cell builders, the two hidden-field builders apply no stylesheet
        ' skin before setting the ID.
        Return __ctrl
    End Function

    ''' <summary>
    ''' Counterpart of the column count for rows. Its starting "1" matches the table as built:
    ''' TableRow1 has no Visible setting, while TableRow2 is built hidden.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlRowCountField() As HiddenField
        Dim __ctrl As New HiddenField()
        ' Like ColCountField, the stored value is a String, so code that compares or increments
        ' the row count has to convert it first.
        RowCountField = __ctrl
        __ctrl.ID = "RowCountField"
        ' Starts at "1" to match the single row editor, TagTableRowEditorR1. On postback the value
        ' sent back by the browser replaces it.
        __ctrl.Value = "1"
        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds the link that sits first in header cell 0. A LinkButton posts back through client
    ''' script, so the click reaches the server only when the browser runs script.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlAddColumnButton() As LinkButton
        Dim __ctrl As New LinkButton()
        ' Stored before any property is set, so the member refers to the same object that later
        ' gets styled and added to CellR0C0.
        AddColumnButton = __ctrl
        ' The page's stylesheet skin is applied before the explicit values below, so the Font.Size
        ' and ForeColor set here take precedence over the skin. Setting them before this call
        ' would let the skin overwrite them.
        __ctrl.ApplyStyleSheetSkin(Me.Page)
        __ctrl.ID = "AddColumnButton"
        ' FontUnit.Small is a named relative size rather than a fixed point size, so the rendered
        ' size follows the browser's text scaling.
        __ctrl.Font.Size = FontUnit.Small
        ' White text is meant to stand out against the gray BackColor of CellR0C0, the cell this
        ' link is placed in.
        __ctrl.ForeColor = System.Drawing.Color.White
        ' The caption is fixed at build time. Because it is assigned after the skin, a skin cannot
        ' change it.
        __ctrl.Text = "Add column"
        Return __ctrl
    End Function

    ''' <summary>
    ''' Same shape as the add-column builder. It is called after that link and the line break are
    ''' added, so it renders second in cell 0.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlAddRowButton() As LinkButton
        Dim __ctrl As New LinkButton()
        ' Stored in the AddRowButton member, so code outside this builder can reach the link
        ' without searching the control tree.
        AddRowButton = __ctrl
        ' The same order as the column link applies: the skin comes first, then the explicit font
        ' and colour below take precedence.
        __ctrl.ApplyStyleSheetSkin(Me.Page)
        __ctrl.ID = "AddRowButton"
        __ctrl.Font.Size = FontUnit.Small
        __ctrl.ForeColor = System.Drawing.Color.White
        __ctrl.Text = "Add row"
        Return __ctrl
    End Function

    ''' <summary>
    ''' Header cell for column 0. It holds the add-column and add-row links instead of a column
    ''' editor.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlCellR0C0() As TableCell
        ' Header cells are TableCell, not TableHeaderCell, so this row renders ordinary td
        ' elements inside a plain tr.
        Dim __ctrl As New TableCell()
        CellR0C0 = __ctrl
        ' Called before BackColor is set, so the gray below wins over any BackColor in a TableCell
        ' skin.
        __ctrl.ApplyStyleSheetSkin(Me.Page)
        __ctrl.ID = "CellR0C0"
        ' The gray marks the cells that hold controls rather than table content: all of row 0 and
        ' column 0 of each body row.
        __ctrl.BackColor = System.Drawing.Color.Gray
        ' The link is built and styled inside this builder before it is added as a child of the
        ' cell, so it never joins the cell unstyled.
        Dim __ctrl1 As LinkButton = Me.__BuildControlAddColumnButton()
        ' Children go in through IParserAccessor.AddParsedSubObject, the same entry point the
        ' parser uses for children declared in markup, rather than through Controls.Add.
        Dim __parser As IParserAccessor = __ctrl
        ' Children render in the order of these calls: column link, line break, then row link.
        __parser.AddParsedSubObject(__ctrl1)
        ' The line break puts the two links on separate lines inside the same cell. The
        ' surrounding whitespace only formats the HTML.
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            <br />" & vbCrLf & "            "))
        Dim __ctrl2 As LinkButton = Me.__BuildControlAddRowButton()
        ' The row link is built only after the literal has been added, so the order of the builder
        ' calls matches the render order.
        __parser.AddParsedSubObject(__ctrl2)
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlTagTableColEditorC1() As tagtablecoleditor_ascx
        ' Every column editor builder follows the same steps: create, store in the member,
        ' initialize against the page, set the ID, then set ColumnNumber.
        Dim __ctrl As New tagtablecoleditor_ascx()
        TagTableColEditorC1 = __ctrl
        ' The editor is created with New instead of being loaded from its file, so it has to be
        ' initialized against the page here. Without this call its own child controls and events
        ' are not set up before it joins the control tree.
        __ctrl.InitializeAsUserControl(Me.Page)
        ' The ID is set after InitializeAsUserControl and becomes the prefix for every control
        ' inside the editor, so TagTableColEditorC1 and TagTableColEditorC2 never share client
        ' IDs.
        __ctrl.ID = "TagTableColEditorC1"
        ' Column numbers are 1-based and match the ID suffix, because column 0 holds the add
        ' links.
        __ctrl.ColumnNumber = 1
        ' The editor is returned without a parent. The cell builder attaches it, so ColumnNumber
        ' is already set when it joins the tree.
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlCellR0C1() As TableCell
        ' This header cell has no Visible setting, which makes it the one column shown at first,
        ' matching ColCountField's starting "1".
        Dim __ctrl As New TableCell()
        CellR0C1 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me.Page)
        __ctrl.ID = "CellR0C1"
        __ctrl.BackColor = System.Drawing.Color.Gray
        ' The editor is fully built before the cell adopts it, so the cell never holds a
        ' half-configured editor.
        Dim __ctrl1 As tagtablecoleditor_ascx = Me.__BuildControlTagTableColEditorC1()
        Dim __parser As IParserAccessor = __ctrl
        ' The column editor is the cell's only child. Code that finds the editor through the cell
        ' can rely on that single child.
        __parser.AddParsedSubObject(__ctrl1)
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlTagTableColEditorC2() As tagtablecoleditor_ascx
        ' Column 2's editor is created at build time like column 1's, even though its cell starts
        ' hidden.
        Dim __ctrl As New tagtablecoleditor_ascx()
        TagTableColEditorC2 = __ctrl
        ' The control's own Page is passed, so each nested editor is tied to the same page as its
        ' container.
        __ctrl.InitializeAsUserControl(Me.Page)
        __ctrl.ID = "TagTableColEditorC2"
        ' ColumnNumber 2 matches the cell's index 2 in HeaderRow.Cells, so looking up by index or
        ' by editor number gives the same column.
        __ctrl.ColumnNumber = 2
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlCellR0C2() As TableCell
        ' First of the hidden header cells. The steps match CellR0C1 except for the Visible
        ' setting.
        Dim __ctrl As New TableCell()
        CellR0C2 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me.Page)
        __ctrl.ID = "CellR0C2"
        __ctrl.BackColor = System.Drawing.Color.Gray
        ' Columns 2 to 12 start hidden, which leaves one visible column to match ColCountField. A
        ' hidden cell renders no HTML but keeps its place in the row, and its editor stays in the
        ' control tree. Making it visible later shows it in the same position. There are 12 column
        ' editors, so the header row can show at most 12 editable columns.
        __ctrl.Visible = False
        Dim __ctrl1 As tagtablecoleditor_ascx = Me.__BuildControlTagTableColEditorC2()
        Dim __parser As IParserAccessor = __ctrl
        ' The editor is added even though its cell is hidden. A hidden cell renders none of its
        ' children, so any inputs inside the editor are not posted while the cell stays hidden.
        __parser.AddParsedSubObject(__ctrl1)
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlTagTableColEditorC3() As tagtablecoleditor_ascx
        ' Same build steps as column 2, with only the number and ID changed.
        Dim __ctrl As New tagtablecoleditor_ascx()
        TagTableColEditorC3 = __ctrl
        __ctrl.InitializeAsUserControl(Me.Page)
        __ctrl.ID = "TagTableColEditorC3"
        ' ColumnNumber 3 lines up with CellR0C3 at index 3 of the header row.
        __ctrl.ColumnNumber = 3
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlCellR0C3() As TableCell
        Dim __ctrl As New TableCell()
        CellR0C3 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me.Page)
        __ctrl.ID = "CellR0C3"
        __ctrl.BackColor = System.Drawing.Color.Gray
        ' To show column 3, Visible must be set to True here and on CellR1C3, CellR2C3 and
        ' CellR3C3, because each of these cells starts hidden on its own.
        __ctrl.Visible = False
        Dim __ctrl1 As tagtablecoleditor_ascx = Me.__BuildControlTagTableColEditorC3()
        Dim __parser As IParserAccessor = __ctrl
        __parser.AddParsedSubObject(__ctrl1)
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlTagTableColEditorC4() As tagtablecoleditor_ascx
        ' Column 4 editor. Apart from the number, its steps match every other column editor.
        Dim __ctrl As New tagtablecoleditor_ascx()
        TagTableColEditorC4 = __ctrl
        __ctrl.InitializeAsUserControl(Me.Page)
        __ctrl.ID = "TagTableColEditorC4"
        ' The value 4 is what sets this editor apart from the other eleven column editors. The
        ' control type itself is the same.
        __ctrl.ColumnNumber = 4
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlCellR0C4() As TableCell
        Dim __ctrl As New TableCell()
        CellR0C4 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me.Page)
        __ctrl.ID = "CellR0C4"
        __ctrl.BackColor = System.Drawing.Color.Gray
        ' If only this header cell were made visible, column 4 would show an editor with nothing
        ' beneath it, because CellR1C4 and CellR2C4 stay hidden until set separately.
        __ctrl.Visible = False
        Dim __ctrl1 As tagtablecoleditor_ascx = Me.__BuildControlTagTableColEditorC4()
        Dim __parser As IParserAccessor = __ctrl
        __parser.AddParsedSubObject(__ctrl1)
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlTagTableColEditorC5() As tagtablecoleditor_ascx
        ' Column 5 editor, built the same way as the others.
        Dim __ctrl As New tagtablecoleditor_ascx()
        TagTableColEditorC5 = __ctrl
        __ctrl.InitializeAsUserControl(Me.Page)
        __ctrl.ID = "TagTableColEditorC5"
        ' ColumnNumber 5 pairs with CellR0C5, and in the body rows with CellR1C5, CellR2C5 and
        ' CellR3C5.
        __ctrl.ColumnNumber = 5
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlCellR0C5() As TableCell
        Dim __ctrl As New TableCell()
        CellR0C5 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me.Page)
        __ctrl.ID = "CellR0C5"
        __ctrl.BackColor = System.Drawing.Color.Gray
        ' Hidden like columns 2 to 12. Rendering checks the cell's own flag, not its position, so
        ' making columns visible out of order would leave gaps in the rendered row.
        __ctrl.Visible = False
        Dim __ctrl1 As tagtablecoleditor_ascx = Me.__BuildControlTagTableColEditorC5()
        Dim __parser As IParserAccessor = __ctrl
        __parser.AddParsedSubObject(__ctrl1)
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlTagTableColEditorC6() As tagtablecoleditor_ascx
        ' Column 6 editor. Its ID suffix and ColumnNumber both say 6, so the two stay consistent.
        Dim __ctrl As New tagtablecoleditor_ascx()
        TagTableColEditorC6 = __ctrl
        __ctrl.InitializeAsUserControl(Me.Page)
        __ctrl.ID = "TagTableColEditorC6"
        ' The number is set after the ID, but both are in place before the cell adds the editor.
        __ctrl.ColumnNumber = 6
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlCellR0C6() As TableCell
        Dim __ctrl As New TableCell()
        CellR0C6 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me.Page)
        __ctrl.ID = "CellR0C6"
        __ctrl.BackColor = System.Drawing.Color.Gray
        ' A hidden cell still occupies index 6 in the row's Cells collection, so the indexes of
        ' later cells do not shift when it is hidden or shown.
        __ctrl.Visible = False
        Dim __ctrl1 As tagtablecoleditor_ascx = Me.__BuildControlTagTableColEditorC6()
        Dim __parser As IParserAccessor = __ctrl
        __parser.AddParsedSubObject(__ctrl1)
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlTagTableColEditorC7() As tagtablecoleditor_ascx
        ' Column 7 editor, created at build time and present on every request whether or not
        ' column 7 shows.
        Dim __ctrl As New tagtablecoleditor_ascx()
        TagTableColEditorC7 = __ctrl
        __ctrl.InitializeAsUserControl(Me.Page)
        __ctrl.ID = "TagTableColEditorC7"
        ' ColumnNumber 7 matches both the ID suffix and the cell's index in the header row.
        __ctrl.ColumnNumber = 7
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlCellR0C7() As TableCell
        Dim __ctrl As New TableCell()
        CellR0C7 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me.Page)
        __ctrl.ID = "CellR0C7"
        __ctrl.BackColor = System.Drawing.Color.Gray
        ' Visible is the only setting that differs from CellR0C1. Everything else about this cell
        ' matches the first column.
        __ctrl.Visible = False
        Dim __ctrl1 As tagtablecoleditor_ascx = Me.__BuildControlTagTableColEditorC7()
        Dim __parser As IParserAccessor = __ctrl
        __parser.AddParsedSubObject(__ctrl1)
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlTagTableColEditorC8() As tagtablecoleditor_ascx
        ' Column 8 editor. Initialization against the page comes before the ID, as in every column
        ' editor builder.
        Dim __ctrl As New tagtablecoleditor_ascx()
        TagTableColEditorC8 = __ctrl
        __ctrl.InitializeAsUserControl(Me.Page)
        __ctrl.ID = "TagTableColEditorC8"
        ' The value 8 pairs this editor with CellR1C8 and CellR2C8 beneath it.
        __ctrl.ColumnNumber = 8
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlCellR0C8() As TableCell
        Dim __ctrl As New TableCell()
        CellR0C8 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me.Page)
        __ctrl.ID = "CellR0C8"
        __ctrl.BackColor = System.Drawing.Color.Gray
        ' With ColCountField at "1", this cell and columns 2 to 12 stay hidden, so 11 of the 12
        ' column editors render nothing on the first request.
        __ctrl.Visible = False
        Dim __ctrl1 As tagtablecoleditor_ascx = Me.__BuildControlTagTableColEditorC8()
        Dim __parser As IParserAccessor = __ctrl
        __parser.AddParsedSubObject(__ctrl1)
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlTagTableColEditorC9() As tagtablecoleditor_ascx
        ' Column 9 editor, built the same way as the others.
        Dim __ctrl As New tagtablecoleditor_ascx()
        TagTableColEditorC9 = __ctrl
        __ctrl.InitializeAsUserControl(Me.Page)
        __ctrl.ID = "TagTableColEditorC9"
        ' ColumnNumber 9 is fixed here at build time. Nothing in this class changes it later.
        __ctrl.ColumnNumber = 9
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlCellR0C9() As TableCell
        Dim __ctrl As New TableCell()
        CellR0C9 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me.Page)
        __ctrl.ID = "CellR0C9"
        __ctrl.BackColor = System.Drawing.Color.Gray
        ' Hidden at build. Column 9 shows in the header only after this flag is set to True.
        __ctrl.Visible = False
        Dim __ctrl1 As tagtablecoleditor_ascx = Me.__BuildControlTagTableColEditorC9()
        Dim __parser As IParserAccessor = __ctrl
        __parser.AddParsedSubObject(__ctrl1)
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlTagTableColEditorC10() As tagtablecoleditor_ascx
        ' Column 10 editor. Its ID suffix has two digits, so TagTableColEditorC1 and
        ' TagTableColEditorC10 are distinct IDs.
        Dim __ctrl As New tagtablecoleditor_ascx()
        TagTableColEditorC10 = __ctrl
        __ctrl.InitializeAsUserControl(Me.Page)
        __ctrl.ID = "TagTableColEditorC10"
        ' ColumnNumber 10 matches index 10 in HeaderRow.Cells.
        __ctrl.ColumnNumber = 10
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlCellR0C10() As TableCell
        Dim __ctrl As New TableCell()
        CellR0C10 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me.Page)
        __ctrl.ID = "CellR0C10"
        __ctrl.BackColor = System.Drawing.Color.Gray
        ' Hidden like the other header cells after column 1.
        __ctrl.Visible = False
        Dim __ctrl1 As tagtablecoleditor_ascx = Me.__BuildControlTagTableColEditorC10()
        Dim __parser As IParserAccessor = __ctrl
        __parser.AddParsedSubObject(__ctrl1)
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlTagTableColEditorC11() As tagtablecoleditor_ascx
        ' Column 11 editor, the next to last.
        Dim __ctrl As New tagtablecoleditor_ascx()
        TagTableColEditorC11 = __ctrl
        __ctrl.InitializeAsUserControl(Me.Page)
        __ctrl.ID = "TagTableColEditorC11"
        ' The value 11 pairs with CellR1C11 and CellR2C11 in the body rows.
        __ctrl.ColumnNumber = 11
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlCellR0C11() As TableCell
        Dim __ctrl As New TableCell()
        CellR0C11 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me.Page)
        __ctrl.ID = "CellR0C11"
        __ctrl.BackColor = System.Drawing.Color.Gray
        ' The cell is hidden, but its editor still goes through the page lifecycle because it is
        ' in the control tree.
        __ctrl.Visible = False
        Dim __ctrl1 As tagtablecoleditor_ascx = Me.__BuildControlTagTableColEditorC11()
        Dim __parser As IParserAccessor = __ctrl
        __parser.AddParsedSubObject(__ctrl1)
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlTagTableColEditorC12() As tagtablecoleditor_ascx
        ' Last column editor. No builder here creates a column editor beyond this one.
        Dim __ctrl As New tagtablecoleditor_ascx()
        TagTableColEditorC12 = __ctrl
        __ctrl.InitializeAsUserControl(Me.Page)
        __ctrl.ID = "TagTableColEditorC12"
        ' 12 is the highest ColumnNumber set anywhere in this control.
        __ctrl.ColumnNumber = 12
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlCellR0C12() As TableCell
        Dim __ctrl As New TableCell()
        CellR0C12 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me.Page)
        __ctrl.ID = "CellR0C12"
        __ctrl.BackColor = System.Drawing.Color.Gray
        ' The last header cell starts hidden as well. With all columns shown, the row renders 13
        ' cells: the links cell plus 12 editors.
        __ctrl.Visible = False
        Dim __ctrl1 As tagtablecoleditor_ascx = Me.__BuildControlTagTableColEditorC12()
        Dim __parser As IParserAccessor = __ctrl
        __parser.AddParsedSubObject(__ctrl1)
        Return __ctrl
    End Function

    ''' <summary>
    ''' Cells are added in column order, so the cell at index n of the header row holds column n.
    ''' Index 0 holds the add links and indexes 1 to 12 hold the column editors. Reordering these
    ''' calls changes the rendered column order.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control3(ByVal __ctrl As TableCellCollection)
        Dim __ctrl1 As TableCell = Me.__BuildControlCellR0C0()
        ' Each cell's children were attached inside its own builder before the cell is added here,
        ' so a cell enters the row already complete.
        __ctrl.Add(__ctrl1)
        Dim __ctrl2 As TableCell = Me.__BuildControlCellR0C1()
        __ctrl.Add(__ctrl2)
        Dim __ctrl3 As TableCell = Me.__BuildControlCellR0C2()
        __ctrl.Add(__ctrl3)
        Dim __ctrl4 As TableCell = Me.__BuildControlCellR0C3()
        __ctrl.Add(__ctrl4)
        Dim __ctrl5 As TableCell = Me.__BuildControlCellR0C4()
        __ctrl.Add(__ctrl5)
        Dim __ctrl6 As TableCell = Me.__BuildControlCellR0C5()
        __ctrl.Add(__ctrl6)
        Dim __ctrl7 As TableCell = Me.__BuildControlCellR0C6()
        __ctrl.Add(__ctrl7)
        Dim __ctrl8 As TableCell = Me.__BuildControlCellR0C7()
        __ctrl.Add(__ctrl8)
        Dim __ctrl9 As TableCell = Me.__BuildControlCellR0C8()
        __ctrl.Add(__ctrl9)
        Dim __ctrl10 As TableCell = Me.__BuildControlCellR0C9()
        __ctrl.Add(__ctrl10)
        Dim __ctrl11 As TableCell = Me.__BuildControlCellR0C10()
        __ctrl.Add(__ctrl11)
        Dim __ctrl12 As TableCell = Me.__BuildControlCellR0C11()
        __ctrl.Add(__ctrl12)
        ' Each of the three cell collection builders here adds 13 cells, so the header and body
        ' rows line up cell for cell.
        Dim __ctrl13 As TableCell = Me.__BuildControlCellR0C12()
        __ctrl.Add(__ctrl13)
    End Sub

    ''' <summary>
    ''' Header row: cell 0 with the links, then one column-editor cell for each column from 1 to 12.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlHeaderRow() As TableRow
        ' The header row takes no Visible setting, so it renders whenever this control does.
        Dim __ctrl As New TableRow()
        HeaderRow = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me.Page)
        __ctrl.ID = "HeaderRow"
        ' The cells are added through the row's own Cells collection, so each cell's parent is
        ' this row.
        Me.__BuildControl__control3(__ctrl.Cells)
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlTagTableRowEditorR1() As tagtableroweditor_ascx
        ' Row editors follow the column editor pattern but set RowNumber instead of ColumnNumber.
        Dim __ctrl As New tagtableroweditor_ascx()
        TagTableRowEditorR1 = __ctrl
        ' Initialized against the page before the ID is set, as the column editors are.
        __ctrl.InitializeAsUserControl(Me.Page)
        __ctrl.ID = "TagTableRowEditorR1"
        ' Row numbers are 1-based, because row 0 is the header row.
        __ctrl.RowNumber = 1
        Return __ctrl
    End Function

    ''' <summary>
    ''' Row 1, column 0 holds the row editor. It is gray like the header cells, which sets the
    ''' editor column apart from the display cells.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlCellR1C0() As TableCell
        ' Column 0 of a body row is not hidden, so the row editor shows whenever its row is
        ' visible.
        Dim __ctrl As New TableCell()
        CellR1C0 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me.Page)
        __ctrl.ID = "CellR1C0"
        __ctrl.BackColor = System.Drawing.Color.Gray
        ' The row editor is this cell's only child.
        Dim __ctrl1 As tagtableroweditor_ascx = Me.__BuildControlTagTableRowEditorR1()
        Dim __parser As IParserAccessor = __ctrl
        __parser.AddParsedSubObject(__ctrl1)
        Return __ctrl
    End Function

    ''' <summary>
    ''' Display editors get no row or column number. Their position appears only in the ID and in
    ''' the cell that contains them.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlTagDisplayEditorR1C1() As tagdisplayeditor_ascx
        ' A display editor is created for every row and column pair built here. They differ only
        ' in ID and in the cell that holds them.
        Dim __ctrl As New tagdisplayeditor_ascx()
        TagDisplayEditorR1C1 = __ctrl
        ' Same initialization step as the other nested editors, needed because this one is also
        ' created with New.
        __ctrl.InitializeAsUserControl(Me.Page)
        __ctrl.ID = "TagDisplayEditorR1C1"
        Return __ctrl
    End Function

    ''' <summary>
    ''' Row 1 display cells. Only column 1 is shown at first.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlCellR1C1() As TableCell
        ' No Visible setting, so together with CellR0C1 this cell forms the single column visible
        ' at start.
        Dim __ctrl As New TableCell()
        CellR1C1 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me.Page)
        __ctrl.ID = "CellR1C1"
        Dim __ctrl1 As tagdisplayeditor_ascx = Me.__BuildControlTagDisplayEditorR1C1()
        Dim __parser As IParserAccessor = __ctrl
        ' The display editor is this cell's only child.
        __parser.AddParsedSubObject(__ctrl1)
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlTagDisplayEditorR1C2() As tagdisplayeditor_ascx
        ' Column 2 display editor for row 1. It sits under TagTableColEditorC2.
        Dim __ctrl As New tagdisplayeditor_ascx()
        TagDisplayEditorR1C2 = __ctrl
        __ctrl.InitializeAsUserControl(Me.Page)
        __ctrl.ID = "TagDisplayEditorR1C2"
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlCellR1C2() As TableCell
        Dim __ctrl As New TableCell()
        CellR1C2 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me.Page)
        __ctrl.ID = "CellR1C2"
        ' From column 2 on, row 1 cells start hidden to mirror the header row, so each visible
        ' column has one display editor under it.
        __ctrl.Visible = False
        ' Built and attached even while hidden, so the editor's control tree exists on every
        ' request.
        Dim __ctrl1 As tagdisplayeditor_ascx = Me.__BuildControlTagDisplayEditorR1C2()
        Dim __parser As IParserAccessor = __ctrl
        __parser.AddParsedSubObject(__ctrl1)
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlTagDisplayEditorR1C3() As tagdisplayeditor_ascx
        ' Row 1, column 3 display editor.
        Dim __ctrl As New tagdisplayeditor_ascx()
        TagDisplayEditorR1C3 = __ctrl
        __ctrl.InitializeAsUserControl(Me.Page)
        __ctrl.ID = "TagDisplayEditorR1C3"
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlCellR1C3() As TableCell
        Dim __ctrl As New TableCell()
        CellR1C3 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me.Page)
        __ctrl.ID = "CellR1C3"
        ' Hidden independently of the header cell above it. Showing CellR0C3 does not show this
        ' cell.
        __ctrl.Visible = False
        Dim __ctrl1 As tagdisplayeditor_ascx = Me.__BuildControlTagDisplayEditorR1C3()
        Dim __parser As IParserAccessor = __ctrl
        __parser.AddParsedSubObject(__ctrl1)
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlTagDisplayEditorR1C4() As tagdisplayeditor_ascx
        ' Row 1, column 4 display editor.
        Dim __ctrl As New tagdisplayeditor_ascx()
        TagDisplayEditorR1C4 = __ctrl
        __ctrl.InitializeAsUserControl(Me.Page)
        __ctrl.ID = "TagDisplayEditorR1C4"
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlCellR1C4() As TableCell
        Dim __ctrl As New TableCell()
        CellR1C4 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me.Page)
        __ctrl.ID = "CellR1C4"
        ' Hidden at build, matching CellR0C4.
        __ctrl.Visible = False
        Dim __ctrl1 As tagdisplayeditor_ascx = Me.__BuildControlTagDisplayEditorR1C4()
        Dim __parser As IParserAccessor = __ctrl
        __parser.AddParsedSubObject(__ctrl1)
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlTagDisplayEditorR1C5() As tagdisplayeditor_ascx
        ' Row 1, column 5 display editor.
        Dim __ctrl As New tagdisplayeditor_ascx()
        TagDisplayEditorR1C5 = __ctrl
        __ctrl.InitializeAsUserControl(Me.Page)
        __ctrl.ID = "TagDisplayEditorR1C5"
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlCellR1C5() As TableCell
        Dim __ctrl As New TableCell()
        CellR1C5 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me.Page)
        __ctrl.ID = "CellR1C5"
        ' CellR1C5 sits at index 5 of TableRow1.Cells, directly under CellR0C5 at index 5 of
        ' HeaderRow.Cells.
        __ctrl.Visible = False
        Dim __ctrl1 As tagdisplayeditor_ascx = Me.__BuildControlTagDisplayEditorR1C5()
        Dim __parser As IParserAccessor = __ctrl
        __parser.AddParsedSubObject(__ctrl1)
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlTagDisplayEditorR1C6() As tagdisplayeditor_ascx
        ' Row 1, column 6 display editor.
        Dim __ctrl As New tagdisplayeditor_ascx()
        TagDisplayEditorR1C6 = __ctrl
        __ctrl.InitializeAsUserControl(Me.Page)
        __ctrl.ID = "TagDisplayEditorR1C6"
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlCellR1C6() As TableCell
        Dim __ctrl As New TableCell()
        CellR1C6 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me.Page)
        __ctrl.ID = "CellR1C6"
        ' Hidden until its own Visible flag is set.
        __ctrl.Visible = False
        Dim __ctrl1 As tagdisplayeditor_ascx = Me.__BuildControlTagDisplayEditorR1C6()
        Dim __parser As IParserAccessor = __ctrl
        __parser.AddParsedSubObject(__ctrl1)
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlTagDisplayEditorR1C7() As tagdisplayeditor_ascx
        ' Row 1, column 7 display editor.
        Dim __ctrl As New tagdisplayeditor_ascx()
        TagDisplayEditorR1C7 = __ctrl
        __ctrl.InitializeAsUserControl(Me.Page)
        __ctrl.ID = "TagDisplayEditorR1C7"
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlCellR1C7() As TableCell
        Dim __ctrl As New TableCell()
        CellR1C7 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me.Page)
        __ctrl.ID = "CellR1C7"
        ' Hidden at build, matching the header cell of column 7.
        __ctrl.Visible = False
        Dim __ctrl1 As tagdisplayeditor_ascx = Me.__BuildControlTagDisplayEditorR1C7()
        Dim __parser As IParserAccessor = __ctrl
        __parser.AddParsedSubObject(__ctrl1)
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlTagDisplayEditorR1C8() As tagdisplayeditor_ascx
        ' Row 1, column 8 display editor.
        Dim __ctrl As New tagdisplayeditor_ascx()
        TagDisplayEditorR1C8 = __ctrl
        __ctrl.InitializeAsUserControl(Me.Page)
        __ctrl.ID = "TagDisplayEditorR1C8"
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlCellR1C8() As TableCell
        Dim __ctrl As New TableCell()
        CellR1C8 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me.Page)
        __ctrl.ID = "CellR1C8"
        ' Same hidden start as CellR0C8.
        __ctrl.Visible = False
        Dim __ctrl1 As tagdisplayeditor_ascx = Me.__BuildControlTagDisplayEditorR1C8()
        Dim __parser As IParserAccessor = __ctrl
        __parser.AddParsedSubObject(__ctrl1)
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlTagDisplayEditorR1C9() As tagdisplayeditor_ascx
        ' Row 1, column 9 display editor.
        Dim __ctrl As New tagdisplayeditor_ascx()
        TagDisplayEditorR1C9 = __ctrl
        __ctrl.InitializeAsUserControl(Me.Page)
        __ctrl.ID = "TagDisplayEditorR1C9"
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlCellR1C9() As TableCell
        Dim __ctrl As New TableCell()
        CellR1C9 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me.Page)
        __ctrl.ID = "CellR1C9"
        ' Stays hidden until set visible, like the rest of row 1 beyond column 1.
        __ctrl.Visible = False
        Dim __ctrl1 As tagdisplayeditor_ascx = Me.__BuildControlTagDisplayEditorR1C9()
        Dim __parser As IParserAccessor = __ctrl
        __parser.AddParsedSubObject(__ctrl1)
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlTagDisplayEditorR1C10() As tagdisplayeditor_ascx
        ' Row 1, column 10 display editor. The two-digit suffix keeps its ID apart from R1C1.
        Dim __ctrl As New tagdisplayeditor_ascx()
        TagDisplayEditorR1C10 = __ctrl
        __ctrl.InitializeAsUserControl(Me.Page)
        __ctrl.ID = "TagDisplayEditorR1C10"
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlCellR1C10() As TableCell
        Dim __ctrl As New TableCell()
        CellR1C10 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me.Page)
        __ctrl.ID = "CellR1C10"
        ' Hidden at build, matching CellR0C10.
        __ctrl.Visible = False
        Dim __ctrl1 As tagdisplayeditor_ascx = Me.__BuildControlTagDisplayEditorR1C10()
        Dim __parser As IParserAccessor = __ctrl
        __parser.AddParsedSubObject(__ctrl1)
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlTagDisplayEditorR1C11() As tagdisplayeditor_ascx
        ' Row 1, column 11 display editor.
        Dim __ctrl As New tagdisplayeditor_ascx()
        TagDisplayEditorR1C11 = __ctrl
        __ctrl.InitializeAsUserControl(Me.Page)
        __ctrl.ID = "TagDisplayEditorR1C11"
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlCellR1C11() As TableCell
        Dim __ctrl As New TableCell()
        CellR1C11 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me.Page)
        __ctrl.ID = "CellR1C11"
        ' Hidden at build, matching CellR0C11.
        __ctrl.Visible = False
        Dim __ctrl1 As tagdisplayeditor_ascx = Me.__BuildControlTagDisplayEditorR1C11()
        Dim __parser As IParserAccessor = __ctrl
        __parser.AddParsedSubObject(__ctrl1)
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlTagDisplayEditorR1C12() As tagdisplayeditor_ascx
        ' Last display editor in row 1.
        Dim __ctrl As New tagdisplayeditor_ascx()
        TagDisplayEditorR1C12 = __ctrl
        __ctrl.InitializeAsUserControl(Me.Page)
        __ctrl.ID = "TagDisplayEditorR1C12"
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlCellR1C12() As TableCell
        Dim __ctrl As New TableCell()
        CellR1C12 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me.Page)
        __ctrl.ID = "CellR1C12"
        ' Row 1 ends with this hidden cell at index 12, which keeps it aligned with the header
        ' row.
        __ctrl.Visible = False
        Dim __ctrl1 As tagdisplayeditor_ascx = Me.__BuildControlTagDisplayEditorR1C12()
        Dim __parser As IParserAccessor = __ctrl
        __parser.AddParsedSubObject(__ctrl1)
        Return __ctrl
    End Function

    ''' <summary>
    ''' Row 1's cells in column order: the row editor, then a display editor for each column.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control4(ByVal __ctrl As TableCellCollection)
        Dim __ctrl1 As TableCell = Me.__BuildControlCellR1C0()
        ' Added first so the row editor lands at index 0, under the links cell of the header row.
        __ctrl.Add(__ctrl1)
        Dim __ctrl2 As TableCell = Me.__BuildControlCellR1C1()
        __ctrl.Add(__ctrl2)
        Dim __ctrl3 As TableCell = Me.__BuildControlCellR1C2()
        __ctrl.Add(__ctrl3)
        Dim __ctrl4 As TableCell = Me.__BuildControlCellR1C3()
        __ctrl.Add(__ctrl4)
        Dim __ctrl5 As TableCell = Me.__BuildControlCellR1C4()
        __ctrl.Add(__ctrl5)
        Dim __ctrl6 As TableCell = Me.__BuildControlCellR1C5()
        __ctrl.Add(__ctrl6)
        Dim __ctrl7 As TableCell = Me.__BuildControlCellR1C6()
        __ctrl.Add(__ctrl7)
        Dim __ctrl8 As TableCell = Me.__BuildControlCellR1C7()
        __ctrl.Add(__ctrl8)
        Dim __ctrl9 As TableCell = Me.__BuildControlCellR1C8()
        __ctrl.Add(__ctrl9)
        Dim __ctrl10 As TableCell = Me.__BuildControlCellR1C9()
        __ctrl.Add(__ctrl10)
        Dim __ctrl11 As TableCell = Me.__BuildControlCellR1C10()
        __ctrl.Add(__ctrl11)
        Dim __ctrl12 As TableCell = Me.__BuildControlCellR1C11()
        __ctrl.Add(__ctrl12)
        Dim __ctrl13 As TableCell = Me.__BuildControlCellR1C12()
        __ctrl.Add(__ctrl13)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlTableRow1() As TableRow
        ' TableRow1 has no Visible setting, so it shows from the first request, matching
        ' RowCountField's "1".
        Dim __ctrl As New TableRow()
        TableRow1 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me.Page)
        __ctrl.ID = "TableRow1"
        ' Fills the row's cells before the row is returned, so the whole row is complete before it
        ' is attached.
        Me.__BuildControl__control4(__ctrl.Cells)
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlTagTableRowEditorR2() As tagtableroweditor_ascx
        ' Row 2 editor. RowNumber 2 matches the 2 in its ID and in TableRow2.
        Dim __ctrl As New tagtableroweditor_ascx()
        TagTableRowEditorR2 = __ctrl
        __ctrl.InitializeAsUserControl(Me.Page)
        __ctrl.ID = "TagTableRowEditorR2"
        ' Each row editor gets a distinct RowNumber, which is the only value that sets it apart
        ' from the others.
        __ctrl.RowNumber = 2
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlCellR2C0() As TableCell
        ' This cell has no hidden flag of its own, so it appears as soon as TableRow2 is made
        ' visible.
        Dim __ctrl As New TableCell()
        CellR2C0 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me.Page)
        __ctrl.ID = "CellR2C0"
        __ctrl.BackColor = System.Drawing.Color.Gray
        ' The row editor is built before being attached to the cell, as in row 1.
        Dim __ctrl1 As tagtableroweditor_ascx = Me.__BuildControlTagTableRowEditorR2()
        Dim __parser As IParserAccessor = __ctrl
        __parser.AddParsedSubObject(__ctrl1)
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlTagDisplayEditorR2C1() As tagdisplayeditor_ascx
        ' Row 2, column 1 display editor.
        Dim __ctrl As New tagdisplayeditor_ascx()
        TagDisplayEditorR2C1 = __ctrl
        __ctrl.InitializeAsUserControl(Me.Page)
        __ctrl.ID = "TagDisplayEditorR2C1"
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlCellR2C1() As TableCell
        ' Like CellR2C0, this cell shows once the row does. If only TableRow2 is made visible,
        ' cells 0 and 1 render and cells 2 to 12 do not.
        Dim __ctrl As New TableCell()
        CellR2C1 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me.Page)
        __ctrl.ID = "CellR2C1"
        Dim __ctrl1 As tagdisplayeditor_ascx = Me.__BuildControlTagDisplayEditorR2C1()
        Dim __parser As IParserAccessor = __ctrl
        __parser.AddParsedSubObject(__ctrl1)
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlTagDisplayEditorR2C2() As tagdisplayeditor_ascx
        ' Row 2, column 2 display editor.
        Dim __ctrl As New tagdisplayeditor_ascx()
        TagDisplayEditorR2C2 = __ctrl
        __ctrl.InitializeAsUserControl(Me.Page)
        __ctrl.ID = "TagDisplayEditorR2C2"
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlCellR2C2() As TableCell
        Dim __ctrl As New TableCell()
        CellR2C2 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me.Page)
        __ctrl.ID = "CellR2C2"
        ' Hidden twice over: by this flag and by the hidden row. Making TableRow2 visible is not
        ' enough; this cell needs its own Visible set to True as well.
        __ctrl.Visible = False
        Dim __ctrl1 As tagdisplayeditor_ascx = Me.__BuildControlTagDisplayEditorR2C2()
        Dim __parser As IParserAccessor = __ctrl
        __parser.AddParsedSubObject(__ctrl1)
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlTagDisplayEditorR2C3() As tagdisplayeditor_ascx
        ' Row 2, column 3 display editor.
        Dim __ctrl As New tagdisplayeditor_ascx()
        TagDisplayEditorR2C3 = __ctrl
        __ctrl.InitializeAsUserControl(Me.Page)
        __ctrl.ID = "TagDisplayEditorR2C3"
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlCellR2C3() As TableCell
        Dim __ctrl As New TableCell()
        CellR2C3 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me.Page)
        __ctrl.ID = "CellR2C3"
        ' Hidden on its own, under a hidden row.
        __ctrl.Visible = False
        Dim __ctrl1 As tagdisplayeditor_ascx = Me.__BuildControlTagDisplayEditorR2C3()
        Dim __parser As IParserAccessor = __ctrl
        __parser.AddParsedSubObject(__ctrl1)
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlTagDisplayEditorR2C4() As tagdisplayeditor_ascx
        ' Row 2, column 4 display editor.
        Dim __ctrl As New tagdisplayeditor_ascx()
        TagDisplayEditorR2C4 = __ctrl
        __ctrl.InitializeAsUserControl(Me.Page)
        __ctrl.ID = "TagDisplayEditorR2C4"
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlCellR2C4() As TableCell
        Dim __ctrl As New TableCell()
        CellR2C4 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me.Page)
        __ctrl.ID = "CellR2C4"
        ' Stays hidden until both the row and this cell are set visible.
        __ctrl.Visible = False
        Dim __ctrl1 As tagdisplayeditor_ascx = Me.__BuildControlTagDisplayEditorR2C4()
        Dim __parser As IParserAccessor = __ctrl
        __parser.AddParsedSubObject(__ctrl1)
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlTagDisplayEditorR2C5() As tagdisplayeditor_ascx
        ' Row 2, column 5 display editor.
        Dim __ctrl As New tagdisplayeditor_ascx()
        TagDisplayEditorR2C5 = __ctrl
        __ctrl.InitializeAsUserControl(Me.Page)
        __ctrl.ID = "TagDisplayEditorR2C5"
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlCellR2C5() As TableCell
        Dim __ctrl As New TableCell()
        CellR2C5 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me.Page)
        __ctrl.ID = "CellR2C5"
        ' Hidden like the rest of row 2 beyond column 1.
        __ctrl.Visible = False
        Dim __ctrl1 As tagdisplayeditor_ascx = Me.__BuildControlTagDisplayEditorR2C5()
        Dim __parser As IParserAccessor = __ctrl
        __parser.AddParsedSubObject(__ctrl1)
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlTagDisplayEditorR2C6() As tagdisplayeditor_ascx
        ' Row 2, column 6 display editor.
        Dim __ctrl As New tagdisplayeditor_ascx()
        TagDisplayEditorR2C6 = __ctrl
        __ctrl.InitializeAsUserControl(Me.Page)
        __ctrl.ID = "TagDisplayEditorR2C6"
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlCellR2C6() As TableCell
        Dim __ctrl As New TableCell()
        CellR2C6 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me.Page)
        __ctrl.ID = "CellR2C6"
        ' Same doubly hidden start as the other cells of row 2 from column 2 on.
        __ctrl.Visible = False
        Dim __ctrl1 As tagdisplayeditor_ascx = Me.__BuildControlTagDisplayEditorR2C6()
        Dim __parser As IParserAccessor = __ctrl
        __parser.AddParsedSubObject(__ctrl1)
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlTagDisplayEditorR2C7() As tagdisplayeditor_ascx
        ' Row 2, column 7 display editor.
        Dim __ctrl As New tagdisplayeditor_ascx()
        TagDisplayEditorR2C7 = __ctrl
        __ctrl.InitializeAsUserControl(Me.Page)
        __ctrl.ID = "TagDisplayEditorR2C7"
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlCellR2C7() As TableCell
        Dim __ctrl As New TableCell()
        CellR2C7 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me.Page)
        __ctrl.ID = "CellR2C7"
        ' Hidden under the hidden row.
        __ctrl.Visible = False
        Dim __ctrl1 As tagdisplayeditor_ascx = Me.__BuildControlTagDisplayEditorR2C7()
        Dim __parser As IParserAccessor = __ctrl
        __parser.AddParsedSubObject(__ctrl1)
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlTagDisplayEditorR2C8() As tagdisplayeditor_ascx
        ' Row 2, column 8 display editor.
        Dim __ctrl As New tagdisplayeditor_ascx()
        TagDisplayEditorR2C8 = __ctrl
        __ctrl.InitializeAsUserControl(Me.Page)
        __ctrl.ID = "TagDisplayEditorR2C8"
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlCellR2C8() As TableCell
        Dim __ctrl As New TableCell()
        CellR2C8 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me.Page)
        __ctrl.ID = "CellR2C8"
        ' Hidden at build, matching CellR1C8.
        __ctrl.Visible = False
        Dim __ctrl1 As tagdisplayeditor_ascx = Me.__BuildControlTagDisplayEditorR2C8()
        Dim __parser As IParserAccessor = __ctrl
        __parser.AddParsedSubObject(__ctrl1)
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlTagDisplayEditorR2C9() As tagdisplayeditor_ascx
        ' Row 2, column 9 display editor.
        Dim __ctrl As New tagdisplayeditor_ascx()
        TagDisplayEditorR2C9 = __ctrl
        __ctrl.InitializeAsUserControl(Me.Page)
        __ctrl.ID = "TagDisplayEditorR2C9"
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlCellR2C9() As TableCell
        Dim __ctrl As New TableCell()
        CellR2C9 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me.Page)
        __ctrl.ID = "CellR2C9"
        ' Hidden at build, matching CellR1C9.
        __ctrl.Visible = False
        Dim __ctrl1 As tagdisplayeditor_ascx = Me.__BuildControlTagDisplayEditorR2C9()
        Dim __parser As IParserAccessor = __ctrl
        __parser.AddParsedSubObject(__ctrl1)
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlTagDisplayEditorR2C10() As tagdisplayeditor_ascx
        ' Row 2, column 10 display editor.
        Dim __ctrl As New tagdisplayeditor_ascx()
        TagDisplayEditorR2C10 = __ctrl
        __ctrl.InitializeAsUserControl(Me.Page)
        __ctrl.ID = "TagDisplayEditorR2C10"
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlCellR2C10() As TableCell
        Dim __ctrl As New TableCell()
        CellR2C10 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me.Page)
        __ctrl.ID = "CellR2C10"
        ' Hidden at build, matching CellR1C10.
        __ctrl.Visible = False
        Dim __ctrl1 As tagdisplayeditor_ascx = Me.__BuildControlTagDisplayEditorR2C10()
        Dim __parser As IParserAccessor = __ctrl
        __parser.AddParsedSubObject(__ctrl1)
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlTagDisplayEditorR2C11() As tagdisplayeditor_ascx
        ' Row 2, column 11 display editor.
        Dim __ctrl As New tagdisplayeditor_ascx()
        TagDisplayEditorR2C11 = __ctrl
        __ctrl.InitializeAsUserControl(Me.Page)
        __ctrl.ID = "TagDisplayEditorR2C11"
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlCellR2C11() As TableCell
        Dim __ctrl As New TableCell()
        CellR2C11 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me.Page)
        __ctrl.ID = "CellR2C11"
        ' Hidden at build, matching CellR1C11.
        __ctrl.Visible = False
        Dim __ctrl1 As tagdisplayeditor_ascx = Me.__BuildControlTagDisplayEditorR2C11()
        Dim __parser As IParserAccessor = __ctrl
        __parser.AddParsedSubObject(__ctrl1)
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlTagDisplayEditorR2C12() As tagdisplayeditor_ascx
        ' Last display editor in row 2.
        Dim __ctrl As New tagdisplayeditor_ascx()
        TagDisplayEditorR2C12 = __ctrl
        __ctrl.InitializeAsUserControl(Me.Page)
        __ctrl.ID = "TagDisplayEditorR2C12"
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlCellR2C12() As TableCell
        Dim __ctrl As New TableCell()
        CellR2C12 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me.Page)
        __ctrl.ID = "CellR2C12"
        ' Index 12 of TableRow2.Cells. It stays aligned with the header row whether hidden or
        ' shown.
        __ctrl.Visible = False
        Dim __ctrl1 As tagdisplayeditor_ascx = Me.__BuildControlTagDisplayEditorR2C12()
        Dim __parser As IParserAccessor = __ctrl
        __parser.AddParsedSubObject(__ctrl1)
        Return __ctrl
    End Function

    ''' <summary>
    ''' Row 2's cells in column order: the row editor, then a display editor for each column.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control5(ByVal __ctrl As TableCellCollection)
        Dim __ctrl1 As TableCell = Me.__BuildControlCellR2C0()
        ' Same column order as row 1: the row editor first, then display editors for columns 1 to
        ' 12.
        __ctrl.Add(__ctrl1)
        Dim __ctrl2 As TableCell = Me.__BuildControlCellR2C1()
        __ctrl.Add(__ctrl2)
        Dim __ctrl3 As TableCell = Me.__BuildControlCellR2C2()
        __ctrl.Add(__ctrl3)
        Dim __ctrl4 As TableCell = Me.__BuildControlCellR2C3()
        __ctrl.Add(__ctrl4)
        Dim __ctrl5 As TableCell = Me.__BuildControlCellR2C4()
        __ctrl.Add(__ctrl5)
        Dim __ctrl6 As TableCell = Me.__BuildControlCellR2C5()
        __ctrl.Add(__ctrl6)
        Dim __ctrl7 As TableCell = Me.__BuildControlCellR2C6()
        __ctrl.Add(__ctrl7)
        Dim __ctrl8 As TableCell = Me.__BuildControlCellR2C7()
        __ctrl.Add(__ctrl8)
        Dim __ctrl9 As TableCell = Me.__BuildControlCellR2C8()
        __ctrl.Add(__ctrl9)
        Dim __ctrl10 As TableCell = Me.__BuildControlCellR2C9()
        __ctrl.Add(__ctrl10)
        Dim __ctrl11 As TableCell = Me.__BuildControlCellR2C10()
        __ctrl.Add(__ctrl11)
        Dim __ctrl12 As TableCell = Me.__BuildControlCellR2C11()
        __ctrl.Add(__ctrl12)
        Dim __ctrl13 As TableCell = Me.__BuildControlCellR2C12()
        __ctrl.Add(__ctrl13)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlTableRow2() As TableRow
        ' The row itself is hidden, and a control renders only when it and all its ancestors are
        ' visible, so nothing inside this row renders at first.
        Dim __ctrl As New TableRow()
        TableRow2 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me.Page)
        __ctrl.ID = "TableRow2"
        ' Rows after the first start hidden; AddRow shows them one at a time.
        __ctrl.Visible = False
        ' Cells are built and added while the row is hidden, so all 13 of row 2's editors exist in
        ' the tree from the first request.
        Me.__BuildControl__control5(__ctrl.Cells)
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlTagTableRowEditorR3() As tagtableroweditor_ascx
        ' Row 3 editor, built the same way as those for rows 1 and 2.
        Dim __ctrl As New tagtableroweditor_ascx()
        TagTableRowEditorR3 = __ctrl
        __ctrl.InitializeAsUserControl(Me.Page)
        __ctrl.ID = "TagTableRowEditorR3"
        ' RowNumber 3 matches the 3 in the editor's ID.
        __ctrl.RowNumber = 3
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlCellR3C0() As TableCell
        ' Gray like the other column 0 cells, and not hidden on its own.
        Dim __ctrl As New TableCell()
        CellR3C0 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me.Page)
        __ctrl.ID = "CellR3C0"
        __ctrl.BackColor = System.Drawing.Color.Gray
        ' The row editor is built and then attached as the cell's only child.
        Dim __ctrl1 As tagtableroweditor_ascx = Me.__BuildControlTagTableRowEditorR3()
        Dim __parser As IParserAccessor = __ctrl
        __parser.AddParsedSubObject(__ctrl1)
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlTagDisplayEditorR3C1() As tagdisplayeditor_ascx
        ' Row 3, column 1 display editor.
        Dim __ctrl As New tagdisplayeditor_ascx()
        TagDisplayEditorR3C1 = __ctrl
        __ctrl.InitializeAsUserControl(Me.Page)
        __ctrl.ID = "TagDisplayEditorR3C1"
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlCellR3C1() As TableCell
        ' No Visible setting, like column 1 in rows 1 and 2.
        Dim __ctrl As New TableCell()
        CellR3C1 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me.Page)
        __ctrl.ID = "CellR3C1"
        Dim __ctrl1 As tagdisplayeditor_ascx = Me.__BuildControlTagDisplayEditorR3C1()
        Dim __parser As IParserAccessor = __ctrl
        __parser.AddParsedSubObject(__ctrl1)
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlTagDisplayEditorR3C2() As tagdisplayeditor_ascx
        ' Row 3, column 2 display editor.
        Dim __ctrl As New tagdisplayeditor_ascx()
        TagDisplayEditorR3C2 = __ctrl
        __ctrl.InitializeAsUserControl(Me.Page)
        __ctrl.ID = "TagDisplayEditorR3C2"
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlCellR3C2() As TableCell
        Dim __ctrl As New TableCell()
        CellR3C2 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me.Page)
        __ctrl.ID = "CellR3C2"
        ' Hidden at build, matching column 2 in the rows above.
        __ctrl.Visible = False
        Dim __ctrl1 As tagdisplayeditor_ascx = Me.__BuildControlTagDisplayEditorR3C2()
        Dim __parser As IParserAccessor = __ctrl
        __parser.AddParsedSubObject(__ctrl1)
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlTagDisplayEditorR3C3() As tagdisplayeditor_ascx
        ' Row 3, column 3 display editor.
        Dim __ctrl As New tagdisplayeditor_ascx()
        TagDisplayEditorR3C3 = __ctrl
        __ctrl.InitializeAsUserControl(Me.Page)
        __ctrl.ID = "TagDisplayEditorR3C3"
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlCellR3C3() As TableCell
        Dim __ctrl As New TableCell()
        CellR3C3 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me.Page)
        __ctrl.ID = "CellR3C3"
        ' Hidden at build. It stays hidden until its own flag is set to True.
        __ctrl.Visible = False
        Dim __ctrl1 As tagdisplayeditor_ascx = Me.__BuildControlTagDisplayEditorR3C3()
        Dim __parser As IParserAccessor = __ctrl
        __parser.AddParsedSubObject(__ctrl1)
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlTagDisplayEditorR3C4() As tagdisplayeditor_ascx
        ' Row 3, column 4 display editor.
        Dim __ctrl As New tagdisplayeditor_ascx()
        TagDisplayEditorR3C4 = __ctrl
        __ctrl.InitializeAsUserControl(Me.Page)
        __ctrl.ID = "TagDisplayEditorR3C4"
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlCellR3C4() As TableCell
        Dim __ctrl As New TableCell()
        CellR3C4 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me.Page)
        __ctrl.ID = "CellR3C4"
        ' Hidden at build, matching CellR2C4.
        __ctrl.Visible = False
        Dim __ctrl1 As tagdisplayeditor_ascx = Me.__BuildControlTagDisplayEditorR3C4()
        Dim __parser As IParserAccessor = __ctrl
        __parser.AddParsedSubObject(__ctrl1)
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlTagDisplayEditorR3C5() As tagdisplayeditor_ascx
        ' Row 3, column 5 display editor. It is initialized against the page and given its ID like
        ' every other display editor.
        Dim __ctrl As New tagdisplayeditor_ascx()
        TagDisplayEditorR3C5 = __ctrl
        __ctrl.InitializeAsUserControl(Me.Page)
        __ctrl.ID = "TagDisplayEditorR3C5"
        Return __ctrl
    End Function

#End Region

End Class
End Namespace
