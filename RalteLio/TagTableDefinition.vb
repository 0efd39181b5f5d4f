''' <summary>
''' An XML-serializable tag table: a root holding a flat list of cell definitions, each placed by
''' integer row and column and pointing to a tag by integer ID, with an optional title and font
''' sizes. The list is created along with the object, so XmlSerializer fills CellData by adding to
''' it through the read-only getter.
''' </summary>
<System.Xml.Serialization.XmlType(AnonymousType:=True)> _
<System.Xml.Serialization.XmlRoot([Namespace]:="", IsNullable:=False)> _
Public Class TagTableDefinition

    'NOTE: The elements and order of declarations match exactly what is required by xsd.exe to produce the auto-generated class for
    '      deserializing the XML.

    Protected mCells As New List(Of TagTableCellDefinition)

    ''' <summary>
    ''' Applying XmlElement to a list writes each cell as a repeated CellData element directly under
    ''' the root, with no wrapper element.
    ''' </summary>
    <System.Xml.Serialization.XmlElement()> _
    Public ReadOnly Property CellData() As List(Of TagTableCellDefinition)
        Get
            Return mCells
        End Get
    End Property


End Class

''' <summary>
''' Describes one cell. Row and column are plain integers, and nothing here checks for duplicate or
''' missing positions across cells.
''' </summary>
<System.Xml.Serialization.XmlType(AnonymousType:=True)> _
<System.Xml.Serialization.XmlRoot([Namespace]:="", IsNullable:=False)> _
Public Class TagTableCellDefinition

    'NOTE: The elements and order of declarations match exactly what is required by xsd.exe to produce the auto-generated class for
    '      deserializing the XML.

    Protected mRowNumber As Integer
    Protected mColumnNumber As Integer
    Protected mCedarRealtimeTagID As Integer
    Protected mTitle As String
    Protected mTitleFontSize As String
    Protected mValueFontSize As String

    <System.Xml.Serialization.XmlElement()> _
    Public Property RowNumber() As Integer
        Get
            Return mRowNumber
        End Get
        Set(ByVal value As Integer)
            mRowNumber = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElement()> _
    Public Property ColumnNumber() As Integer
        Get
            Return mColumnNumber
        End Get
        Set(ByVal value As Integer)
            mColumnNumber = value
        End Set
    End Property

    ''' <summary>
    ''' As with RowNumber and ColumnNumber, if this element is absent the property keeps its default
    ''' of 0.
    ''' </summary>
    <System.Xml.Serialization.XmlElement()> _
    Public Property CedarRealtimeTagID() As Integer
        Get
            Return mCedarRealtimeTagID
        End Get
        Set(ByVal value As Integer)
            mCedarRealtimeTagID = value
        End Set
    End Property

    ''' <summary>
    ''' IsNullable writes a null Title as an element marked xsi:nil rather than leaving it out. The
    ''' two font-size strings below behave the same way, and their format is not checked here.
    ''' </summary>
    <System.Xml.Serialization.XmlElement(IsNullable:=True)> _
    Public Property Title() As String
        Get
            Return mTitle
        End Get
        Set(ByVal value As String)
            mTitle = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElement(IsNullable:=True)> _
    Public Property TitleFontSize() As String
        Get
            Return mTitleFontSize
        End Get
        Set(ByVal value As String)
            mTitleFontSize = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElement(IsNullable:=True)> _
    Public Property ValueFontSize() As String
        Get
            Return mValueFontSize
        End Get
        Set(ByVal value As String)
            mValueFontSize = value
        End Set
    End Property

End Class
