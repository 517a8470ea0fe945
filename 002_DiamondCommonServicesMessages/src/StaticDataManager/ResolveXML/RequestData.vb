' Sends an XML string and a collection of version ids to be resolved. Both members use
' EmitDefaultValue True, so a Nothing string or collection is still written as an explicit null
' element rather than left out.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace StaticDataManager.ResolveXML

    ''' ------------------------------------------------------------------------
    ''' <summary>
    ''' DO NOT MODIFY.  This code is auto-generated.  If modifications/extensions
    ''' are required, add code to subclasses.
    ''' </summary>
    ''' ------------------------------------------------------------------------
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase
        ''' ------------------------------------------------------------------------
        ''' <summary>Data member that contains the XML</summary>
        ''' ------------------------------------------------------------------------
        <DataMember(Name:="XML", EmitDefaultValue:=True)> Private m_XML As [String]


        ''' <summary>
        ''' The text is stored as given; nothing here parses it or checks that it is well-formed.
        ''' </summary>
        Public Property XML() As [String]
            Get
                Return m_XML
            End Get
            Set(ByVal value As [String])
                m_XML = value
            End Set
        End Property

        ''' ------------------------------------------------------------------------
        ''' <summary>Data member that contains the VersionId</summary>
        ''' ------------------------------------------------------------------------
        <DataMember(Name:="VersionIds", EmitDefaultValue:=True)> Private m_VersionId As Collections.ObjectModel.Collection(Of Int32)

        ''' <summary>
        ''' The attribute fixes the wire name as VersionIds, so peers match on that name and
        ''' renaming the field does not change the contract. The getter returns the live collection,
        ''' so ids added through it are sent.
        ''' </summary>
        Public Property VersionIds() As Collections.ObjectModel.Collection(Of Int32)
            Get
                Return m_VersionId
            End Get
            Set(ByVal value As Collections.ObjectModel.Collection(Of Int32))
                m_VersionId = value
            End Set
        End Property


    End Class

End Namespace
