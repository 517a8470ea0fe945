' Carries a policy image, one updated package part and a sync version id, and each member is left
' out of the message while it is Nothing or 0.
Imports System.Runtime.Serialization

Namespace TransactionService.SynchronizePackagePolicy

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region "PolicyImage"

        <DataMember(Name:="PolicyImage", EmitDefaultValue:=False)>
        Private m_PolicyImage As Objects.Policy.Image

        Public Property PolicyImage() As Objects.Policy.Image
            Get
                Return m_PolicyImage
            End Get
            Set(value As Objects.Policy.Image)
                m_PolicyImage = value
            End Set
        End Property

#End Region

#Region "UpdatedPackagePart"

        ''' <summary>
        ''' Each request carries only a single package part.
        ''' </summary>
        <DataMember(Name:="UpdatedPackagePart", EmitDefaultValue:=False)>
        Private m_UpdatedPackagePart As Objects.Policy.PackagePart

        Public Property UpdatedPackagePart() As Objects.Policy.PackagePart
            Get
                Return m_UpdatedPackagePart
            End Get
            Set(value As Objects.Policy.PackagePart)
                m_UpdatedPackagePart = value
            End Set
        End Property

#End Region

#Region "PersonDetailSyncVersionId"

        ''' <summary>
        ''' The wire name and property are PDetailSyncVersionId, though the region is labelled
        ''' differently. A value of 0 is omitted and arrives as 0.
        ''' </summary>
        <DataMember(Name:="PDetailSyncVersionId", EmitDefaultValue:=False)>
        Private m_PDetailSyncVersionId As Integer

        Public Property PDetailSyncVersionId() As Integer
            Get
                Return m_PDetailSyncVersionId
            End Get
            Set(value As Integer)
                m_PDetailSyncVersionId = value
            End Set
        End Property

#End Region


    End Class


End Namespace
