' Holds one claim's detail data for transport: a claim control object, a version number, the
' detail tree data and external flood information. All four are serialized as DataContract members
' under the names given in their attributes. Claim control and tree data are created on first
' read, so callers can fill them without null checks. External flood information stays Nothing
' until it is assigned, and its setter goes through the base class's SetFieldValue instead of
' writing the field directly.
#Region " Imports "

Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Enums
Imports Diamond.Common.Enums.Claims
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Objects.Claims.Transaction

#End Region

Namespace Objects.Claims.ClaimControl

    <Serializable()> _
    <DataContract()> _
    Public Class ClaimDetailInfo : Inherits InsObject
#Region " Member Variables "

        <DataMember([EmitDefaultValue]:=False, Name:="ClaimControl")> _
        Protected m_ClaimControl As ClaimControl

        <DataMember([EmitDefaultValue]:=False, Name:="VersionId")> _
        Protected m_VersionId As Integer

        <DataMember([EmitDefaultValue]:=False, Name:="TreeData")> _
        Protected m_DetailTreeData As DetailTreeData

        <DataMember([EmitDefaultValue]:=False, Name:="ExternalFloodInfo")> _
        Protected m_ExternalFloodInfo As ExternalFloodInfo

#End Region
#Region " Constructor "

        Public Sub New()

        End Sub

        ''' <summary>
        ''' Keeps the passed tree instance itself rather than a copy; passing Nothing leaves the
        ''' field empty until the TreeData getter creates one.
        ''' </summary>
        Public Sub New(TreeData As DetailTreeData)
            m_DetailTreeData = TreeData
        End Sub
#End Region
#Region " Public Interface "

        ''' <summary>
        ''' Reading this never yields Nothing: a missing instance is created and stored on first
        ''' access, so setting Nothing is replaced by a fresh empty object on the next read.
        ''' </summary>
        Public Property ClaimControl As ClaimControl
            Get
                If m_ClaimControl Is Nothing Then m_ClaimControl = New ClaimControl

                Return m_ClaimControl
            End Get
            Set(ByVal value As ClaimControl)
                m_ClaimControl = value
            End Set
        End Property

        Public Property VersionId As Integer
            Get
                Return m_VersionId
            End Get
            Set(value As Integer)
                m_VersionId = value
            End Set
        End Property

        Public Property TreeData As DetailTreeData
            Get
                If m_DetailTreeData Is Nothing Then
                    m_DetailTreeData = New DetailTreeData
                End If
                Return m_DetailTreeData
            End Get
            Set(value As DetailTreeData)
                m_DetailTreeData = value
            End Set
        End Property

        Public Property ExternalFloodInfo As ExternalFloodInfo
            Get
                Return m_ExternalFloodInfo
            End Get
            Set(value As ExternalFloodInfo)
                SetFieldValue(m_ExternalFloodInfo, value, "ExternalFloodInfo")
            End Set
        End Property

#End Region
    End Class
End Namespace
