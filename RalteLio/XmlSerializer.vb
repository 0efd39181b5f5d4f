Imports System.Xml
Imports System.Xml.Serialization
Imports System.IO
Imports System.Text

''' --------------------------------------------------------------------------------
''' <summary>
'''   A utility class for serialization and deserialization of generic classes 
'''   using XML. Uses the .NET XmlSerializer class. A generic class needs only to 
'''   be decorated with standard .net XML serialization attributes, and passed 
'''   into this class to serialize and deserialize the class using XML.
'''   Allows for control over the XmlSerializer behavior by extension
'''   of the SerializeToXML() and DeserializeFromXML() methods, to include 
'''   additional information from the typed class calling the shared methods.
''' </summary>
''' <remarks>
'''   This class is full of <see href="http://msdn.microsoft.com/en-us/library/cc148233.aspx">
'''   shared generic methods</see>, a rare and important feature of 
'''   Microsoft's .NET runtime. 
'''   <example>
'''   To implement a class that can be serialized and deserialized from XML, 
'''   decorate the class and it's data memebers with standard .NET XmlSerializer 
'''   attributes, as described here: <see href="http://msdn.microsoft.com/en-us/library/83y7df3e.aspx">
'''   Attributes that Control XML Serialization</see>. Add a shared Generic 
'''   instance of this XmlSerializer class to the object, and implement
'''   methods to serialize and deserialize, overriding the default constructors 
'''   to supply the required inforrmation. Like this; create an instance of the 
'''   serializer class for your type.
'''   
'''     <code>
'''       Public Class CoolClass
'''         Implements IXmlExportable
'''         Private Shared sXmlFromCoolClass As XMLSerializer(Of CoolClass)
'''   </code>
'''   
'''   In the constructor, allocate the serializer class, and pass it a 
'''   reference to the typed object as a parameter. Note the cast to 'CoolClass'
'''   
'''     <code>
'''             Me.New()
'''             Me.sXmlFromCoolClass = New XMLSerializer(Of CoolClass)(Me)
'''           End Sub
'''         End Sub
'''   </code>
'''   
'''   Add a property to access the instance of the serializer, and methods to 
'''   expose serialization and deserialization.
'''   
'''   <code>
'''         Public Sub DeserializeFromXML(ByVal rawXML As String)
'''           sXmlFromCoolClass.DeserializeFromXML(rawXML)
'''         End Sub
'''         Public Function SerializeToXML(ByRef rawXML As String) As Boolean
'''           Return sXmlFromCoolClass.SerializeToXML(rawXML)
'''         End Function
'''         Public ReadOnly Property MyXmlSerializer() As IXmlSerializer
'''           Get
'''             Return sXmlFromCoolClass
'''           End Get
'''         End Property
'''       End Class
'''     </code>
'''   </example>
''' </remarks>
''' --------------------------------------------------------------------------------
Public Class XMLSerializer(Of T As {New})
    'core event, problem
    Public Event Problem(ByVal sender As Object, ByVal e As ProblemEventArgs)

    'the serialized instance
    Protected mData As T

    ''' --------------------------------------------------------------------------------
    ''' <summary>
    '''   Constructors 
    ''' </summary>
    ''' --------------------------------------------------------------------------------
    Public Sub New()
        ' The New constraint on T lets this create an empty instance, so SerializeToXML has
        ' something to write.
        mData = New T
    End Sub
    ''' <summary>
    ''' If theData is Nothing, SerializeToXML returns False without raising Problem.
    ''' </summary>
    Public Sub New(ByVal theData As T)
        mData = theData
    End Sub

    ''' --------------------------------------------------------------------------------
    ''' <summary>
    '''   Access to the serialized instance.
    ''' </summary>
    ''' --------------------------------------------------------------------------------
    Public ReadOnly Property Data() As T
        Get
            ' DeserializeFromXML returns a separate result and never replaces this instance.
            Return mData
        End Get
    End Property

    ''' --------------------------------------------------------------------------------
    ''' <summary>
    '''   Deserializes this class from XML.
    ''' </summary>
    ''' <param name="rawXML">The raw XML to be deserialized.</param>
    ''' <returns>The deserialized data.</returns>
    ''' --------------------------------------------------------------------------------
    Public Function DeserializeFromXML(ByVal rawXML As String) As T

        'create an XML reader from raw text, and a serializer
        'for this class
        Dim readerSettings As New XmlReaderSettings With {.CloseInput = True}
        ' These are declared outside the Try so the Finally block can reach them.
        Dim myXmlReader As XmlReader = Nothing
        Dim serializer As XmlSerializer = Nothing

        Try

            ' CloseInput ties the StringReader's lifetime to the XmlReader. A Nothing rawXML
            ' makes StringReader throw, which the Catch below reports as a Problem.
            myXmlReader = XmlReader.Create(New StringReader(rawXML), readerSettings)
            ' A new serializer is built on each call. If T cannot be mapped to XML, the
            ' constructor throws into the Catch.
            serializer = New XmlSerializer(GetType(T))

            'can we deserialize XML?
            If Not serializer.CanDeserialize(myXmlReader) Then
                ' CanDeserialize only checks that the root element matches what T maps to. A
                ' mismatch is reported here without an exception.
                RaiseEvent Problem(Me, New ProblemEventArgs("Can't deserialize XML data."))
                ' For a value type T, Nothing yields its default value, so only the Problem
                ' event marks the failure.
                Return Nothing
            Else
                'set to catch unknown XML nodes
                AddHandler serializer.UnknownNode, AddressOf Me.DeserializationEventHandler_UnknownNode

                'deserialize, return results
                Return CType(serializer.Deserialize(myXmlReader), T)

            End If

        Catch ex As Exception
            ' Malformed XML, Nothing input and mapping errors all end here alike: Problem is
            ' raised with the exception and Nothing is returned.
            RaiseEvent Problem(Me, New ProblemEventArgs("Can't deserialize XML data.", ex))
            Return Nothing

        Finally
            serializer = Nothing
            ' Closing the reader also closes its StringReader (CloseInput).
            If myXmlReader IsNot Nothing Then myXmlReader.Close()

        End Try

    End Function

    ''' --------------------------------------------------------------------------------
    ''' <summary>
    '''   Handles unknown XML nodes by repeating the event triggered from the 
    '''   XMLSerializer class. Could be extended to provide a list of incorrect
    '''   nodes.
    ''' </summary>
    ''' <param name="sender">The sender of the event.</param>
    ''' <param name="e">The XmlNodeEventArgs passed to this method.</param>
    ''' --------------------------------------------------------------------------------
    Private Sub DeserializationEventHandler_UnknownNode(ByVal sender As Object, ByVal e As XmlNodeEventArgs)

        ' Problem fires once per unrecognised node. Deserialization then continues and skips
        ' that node, so such nodes are not fatal.
        RaiseEvent Problem(Me, New ProblemEventArgs("Found unknown XML node.", e))

    End Sub

    ''' --------------------------------------------------------------------------------
    ''' <summary>
    '''   Serialize this class to XML.
    ''' </summary>
    ''' <param name="rawXML">The raw XML, output.</param>
    ''' <param name="defaultComment">Attach a default comment to the start of the serialization.</param>
    ''' <param name="otherComment">Attach the supplied comment to the start of the serialization.</param>
    ''' <returns>True if successful, false otherwise.</returns>
    ''' --------------------------------------------------------------------------------
    Public Function SerializeToXML(ByRef rawXML As String, _
                                   Optional ByVal defaultComment As XmlSerializationComment = XmlSerializationComment.None, _
                                   Optional ByVal otherComment As String = Nothing) As Boolean
        ' rawXML is cleared first so every failure path leaves it Nothing.
        rawXML = Nothing
        'no data?
        If mData Is Nothing Then Return False

        'we will output to a XmlWriter attached to the 
        'string builder for speed, and construct our XML basic. 
        Dim serializer As XmlSerializer = Nothing
        Try
            Dim outputBuilder As New StringBuilder
            ' With no declaration the output is a bare fragment. Indent adds line breaks and
            ' spaces that become part of rawXML.
            Dim writerSettings As New XmlWriterSettings With {.OmitXmlDeclaration = True, .Indent = True}
            Dim myXmlWriter As XmlWriter = XmlWriter.Create(outputBuilder, writerSettings)

            serializer = New XmlSerializer(GetType(T))

            'add the comments
            If defaultComment <> XmlSerializationComment.None OrElse Not String.IsNullOrEmpty(otherComment) Then
                ' Comments are written before Serialize so they come before the root element.
                ' The stamp uses the local clock in 12-hour form, so tt is needed to tell
                ' morning from afternoon.
                If defaultComment = XmlSerializationComment.ModificationDate Then myXmlWriter.WriteComment(String.Format(" XML generated {0}. ", DateTime.Now.ToString("yyyy/MM/dd hh:mm:ss tt")))
                ' The text is written as given, without the padding spaces the date comment
                ' gets. A comment containing "--" or ending in "-" makes WriteComment throw,
                ' so the call returns False.
                If Not String.IsNullOrEmpty(otherComment) Then myXmlWriter.WriteComment(otherComment)
            End If

            'output the serialized class properties to XML
            serializer.Serialize(myXmlWriter, mData)
            ' The writer must be flushed and closed before the builder is read, or buffered
            ' text would be missing from rawXML.
            myXmlWriter.Flush()
            myXmlWriter.Close()

            rawXML = outputBuilder.ToString
            serializer = Nothing

            'was successful
            Return True

        Catch ex As Exception
            ' rawXML is only assigned after a complete write, so it is still Nothing here.
            RaiseEvent Problem(Me, New ProblemEventArgs("Can't serialize data to XML.", ex))
            Return False

        Finally
            serializer = Nothing

        End Try

    End Function

End Class
