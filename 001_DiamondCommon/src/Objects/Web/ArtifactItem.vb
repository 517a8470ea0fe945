' Holds one deployable web artifact: a byte payload, the name and optional subfolder it deploys
' under, a type id and a row id. Each backing field has a DataField column name and a DataMember
' contract name. Every setter goes through the inherited SetFieldValue2 with the property name and
' True, instead of assigning the field directly. FullName joins the two location properties into
' one relative path.
Imports System.IO
Imports System.Runtime.Serialization

Imports Diamond.Common.Attributes

Namespace Objects.Web

    ''' <summary>
    ''' DebuggerDisplay reads the private DebuggerDisplayValue, and nq drops the quotes, so an item
    ''' shows as app.js (ID 12).
    ''' </summary>
    <Serializable()>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Diamond", "WebArtifactItem", "webartifactitem_id", New String() {"webartifactitem_id"})>
    <DataFieldMissing("added_date")>
    <System.Diagnostics.DebuggerDisplay("{DebuggerDisplayValue,nq}")>
    Public Class ArtifactItem

        Inherits InsTableObject

#Region "Fields"

        ''' <summary>
        ''' With EmitDefaultValue:=False here and on the other members, ids of 0 and Nothing strings
        ''' or arrays are left out of the serialized data and read back as 0 or Nothing.
        ''' </summary>
        <DataField("webartifactitem_id")>
        <DataMember(Name:="ArtifactItemId", EmitDefaultValue:=False)>
        Protected m_ArtifactItemId As Int32

        <DataField("webartifactitemtype_id")>
        <DataMember(Name:="ArtifactItemTypeId", EmitDefaultValue:=False)>
        Protected m_ArtifactItemTypeId As Int32

        ''' <summary>
        ''' The Contents getter returns this same array reference, so changing its elements bypasses
        ''' the setter.
        ''' </summary>
        <DataField("contents")>
        <DataMember(Name:="Contents", EmitDefaultValue:=False)>
        Protected m_Contents As Byte()

        <DataField("deployment_name")>
        <DataMember(Name:="DeploymentName", EmitDefaultValue:=False)>
        Protected m_DeploymentName As String

        <DataField("deployment_subfolder")>
        <DataMember(Name:="DeploymentSubfolder", EmitDefaultValue:=False)>
        Protected m_DeploymentSubfolder As String

#End Region

        Public Sub New()

        End Sub

#Region "DataMembers"

        Public Property ArtifactItemId As Int32
            Get
                Return m_ArtifactItemId
            End Get
            Set(ByVal value As Int32)
                Me.SetFieldValue2(m_ArtifactItemId, value, NameOf(ArtifactItemId), True)
            End Set
        End Property

        Public Property ArtifactItemTypeId As Int32
            Get
                Return m_ArtifactItemTypeId
            End Get
            Set(ByVal value As Int32)
                Me.SetFieldValue2(m_ArtifactItemTypeId, value, NameOf(ArtifactItemTypeId), True)
            End Set
        End Property

        Public Property Contents As Byte()
            Get
                Return m_Contents
            End Get
            Set(ByVal value As Byte())
                Me.SetFieldValue2(m_Contents, value, NameOf(Contents), True)
            End Set
        End Property

        Private ReadOnly Property DebuggerDisplayValue As String
            Get
                Return $"{DeploymentName} (ID {ArtifactItemId})"
            End Get
        End Property

        Public Property DeploymentName As String
            Get
                Return m_DeploymentName
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue2(m_DeploymentName, value, NameOf(DeploymentName), True)
            End Set
        End Property

        Public Property DeploymentSubfolder As String
            Get
                Return m_DeploymentSubfolder
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue2(m_DeploymentSubfolder, value, NameOf(DeploymentSubfolder), True)
            End Set
        End Property

#End Region

#Region "Derived Properties and Methods"

        ''' <summary>
        ''' An empty or whitespace-only subfolder gives DeploymentName alone. Otherwise Path.Combine
        ''' joins the two with the platform separator, so scripts and app.js give scripts\app.js on
        ''' Windows. If a subfolder is set and DeploymentName is Nothing, Path.Combine throws
        ''' ArgumentNullException.
        ''' </summary>
        Public ReadOnly Property FullName As String
            Get
                If Not String.IsNullOrWhiteSpace(DeploymentSubfolder) Then
                    Return Path.Combine(DeploymentSubfolder, DeploymentName)
                Else
                    Return DeploymentName
                End If
            End Get
        End Property

#End Region

    End Class

End Namespace
