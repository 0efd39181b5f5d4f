''' <summary>
''' Chooses the built-in leading comment for SerializeToXML: ModificationDate writes a
''' generation-time comment, and None adds none.
''' </summary>
Public Enum XmlSerializationComment
    None = 0
    ModificationDate = 1
End Enum
