Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects


Namespace Composer.Objects
''' <summary>
''' Represents a composer product type version.
''' </summary>
<Serializable()> _
<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
Partial Public Class SystemVersion
    Inherits SystemVersionBase

#Region "Constructors"
    ''' <summary>
    ''' Initializes a new instance of the <see cref="SystemVersion"/> class.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub
#End Region

#Region "Child Objects"
    Private _CustomerSites As InsCollection(Of CustomerSite)

    ''' <summary>
    ''' There is no lazy creation here, so the getter can return Nothing, and a Nothing collection
    ''' is left out of the serialized data.
    ''' </summary>
    <DataMember(Name:="CustomerSites", EmitDefaultValue:=False)>
    Public Overloads Property CustomerSites() As InsCollection(Of CustomerSite)
        Get
            Return _CustomerSites
        End Get
        Set(ByVal value As InsCollection(Of CustomerSite))
            _CustomerSites = value
        End Set
    End Property
#End Region
End Class
End Namespace
