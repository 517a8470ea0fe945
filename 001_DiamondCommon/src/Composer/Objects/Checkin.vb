' Bundles the automatic and user comments for a component check-in with the list of product type
' versions to merge it up into. The constructor routes every argument through the property
' setters, and so through SetFieldValue. No DataMember here sets EmitDefaultValue:=False and there
' are no serialization callbacks, so a Nothing comment is written out as such and reads back as
' Nothing.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.PropertyHelper

Namespace Composer.Objects
    ''' <summary>
    ''' A Component checkin object
    ''' </summary>
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class CheckIn
        Inherits InsObject

        ''' <summary>
        ''' The class is a DataContract, so DataContractSerializer writes only members marked
        ''' DataMember. These three fields carry it, so DataContractSerializer and serializers
        ''' driven by Serializable both include them.
        ''' </summary>
        <DataMember(Name:="AutomaticComment")>
        Protected m_AutomaticComment As String

        <DataMember(Name:="UserComment")>
        Protected m_UserComment As String

        ''' <summary>
        ''' Each entry is a ComponentCanMergeToVersion describing one target version; nothing in
        ''' this class checks the list for Nothing, emptiness or duplicate entries.
        ''' </summary>
        <DataMember(Name:="ProductTypeVersionsToMergeUp")>
        Protected m_ProductTypeVersionsToMergeUp As List(Of Objects.ComponentCanMergeToVersion)

        Public Property AutomaticComment As String
            Get
                Return m_AutomaticComment
            End Get
            Set(value As String)
                SetFieldValue(m_AutomaticComment, value, "AutomaticComment", True)
            End Set
        End Property

        Public Property UserComment As String
            Get
                Return m_UserComment
            End Get
            Set(value As String)
                SetFieldValue(m_UserComment, value, "UserComment", True)
            End Set
        End Property

        Public Property ProductTypeVersionsToMergeUp As List(Of Objects.ComponentCanMergeToVersion)
            Get
                Return m_ProductTypeVersionsToMergeUp
            End Get
            Set(value As List(Of Objects.ComponentCanMergeToVersion))
                SetFieldValue(m_ProductTypeVersionsToMergeUp, value, "ProductTypeVersionsToMergeUp", True)
            End Set
        End Property

        ''' <summary>
        ''' This is the only constructor, so callers must supply all three values together.
        ''' DataContractSerializer does not need a parameterless constructor to read the object
        ''' back.
        ''' </summary>
        Sub New(ByVal automaticComment As String, ByVal userComment As String, ByVal productTypeVersionsToMergeUp As List(Of Objects.ComponentCanMergeToVersion))
            Me.AutomaticComment = automaticComment
            Me.UserComment = userComment
            Me.ProductTypeVersionsToMergeUp = productTypeVersionsToMergeUp
        End Sub
    End Class
End Namespace
