' Defines the LoadTransactionlessModifiers request: RequestData carries five integer keys, for
' version, policy, policy image number, modifier level and unit number, and Request wraps them
' under the LoadTransactionlessModifiers.Request message contract. No range checks are done here;
' any Integer, negatives included, is passed on as given.
Imports Diamond.Common.Objects.Policy
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ModifierService.LoadTransactionlessModifiers
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region " Private Instance Fields "

        ''' <summary>
        ''' Each of these integer members is omitted when zero, so a key set to zero and a key never
        ''' set both arrive as zero; for example, a UnitNum of 0 is not written and deserializes as
        ''' 0.
        ''' </summary>
        <DataMember(Name:="VersionId", EmitDefaultValue:=False)>
        Private m_VersionId As Integer
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Integer
        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
        Private m_PolicyImageNum As Integer
        <DataMember(Name:="ModifierLevelId", EmitDefaultValue:=False)>
        Private m_ModifierLevelId As Integer
        <DataMember(Name:="UnitNum", EmitDefaultValue:=False)>
        Private m_UnitNum As Integer
#End Region

#Region " Public Properties "
        Public Property VersionId() As Integer
            Get
                Return m_VersionId
            End Get
            Set(value As Integer)
                m_VersionId = value
            End Set
        End Property
        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set(value As Integer)
                m_PolicyId = value
            End Set
        End Property
        Public Property PolicyImageNum() As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(value As Integer)
                m_PolicyImageNum = value
            End Set
        End Property
        Public Property ModifierLevelId() As Integer
            Get
                Return m_ModifierLevelId
            End Get
            Set(value As Integer)
                m_ModifierLevelId = value
            End Set
        End Property
        Public Property UnitNum() As Integer
            Get
                Return m_UnitNum
            End Get
            Set(value As Integer)
                m_UnitNum = value
            End Set
        End Property
#End Region

    End Class

    <MessageContract(WrapperName:="LoadTransactionlessModifiers.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

End Namespace
