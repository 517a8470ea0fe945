' Returns the loaded rating versions as one collection member.
Imports System.Runtime.Serialization
Imports Diamond.Common.Composer.Objects.Rating
Imports Diamond.Common.Objects

Namespace DiamondComposerService.LoadAllRatingVersions
    <DataContract()>
    <KnownType(GetType(RatingVersion))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' The KnownType attribute on the class lets the serializer accept RatingVersion items. The
        ''' collection is never created on demand, so Nothing omits it from the message.
        ''' </summary>
        <DataMember(Name:="RatingVersions", EmitDefaultValue:=False)> Private m_RatingVersions As InsCollection(Of RatingVersion)

        Public Property RatingVersions As InsCollection(Of RatingVersion)
            Get
                Return m_RatingVersions
            End Get
            Set(ByVal value As InsCollection(Of RatingVersion))
                m_RatingVersions = value
            End Set
        End Property
    End Class
End Namespace
