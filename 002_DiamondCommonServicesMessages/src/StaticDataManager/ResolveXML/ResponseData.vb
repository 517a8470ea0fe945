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
    Public Class ResponseData
        Inherits ResponseDataBase
        ''' ------------------------------------------------------------------------
        ''' <summary>Data member that contains the XML</summary>
        ''' ------------------------------------------------------------------------
        <DataMember(Name:="XML", EmitDefaultValue:=True)> Private m_XML As [String]


        ''' <summary>
        ''' Written even when Nothing, as a nil element, and read back as Nothing, so callers must
        ''' check before use. An empty string stays distinct from Nothing.
        ''' </summary>
        Public Property XML() As [String]
            Get
                Return m_XML
            End Get
            Set(ByVal value As [String])
                m_XML = value
            End Set
        End Property

    End Class

End Namespace
