Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Policy

Namespace ModifierService.SaveTransactionlessModifier
    ''' <summary>
    ''' Carries the modifier to save, the previous modifier and the policy Image. Any left as
    ''' Nothing is omitted and arrives as Nothing, and a VersionId of 0 is not sent.
    ''' </summary>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region " Private Instance Fields "
        ''' <summary>
        ''' Fixed element names let fields be renamed freely. With VersionId 3, Modifier set and
        ''' PrevModifier Nothing, the message carries VersionId and Modifier but no PrevModifier
        ''' element.
        ''' </summary>
        <DataMember(Name:="VersionId", EmitDefaultValue:=False)>
        Private m_VersionId As Integer
        <DataMember(Name:="Modifier", EmitDefaultValue:=False)>
        Private m_Modifier As Modifier
        ''' <summary>
        ''' Modifier and PrevModifier share a type and are told apart only by their element names,
        ''' so swapping the Name strings would swap them on receipt.
        ''' </summary>
        <DataMember(Name:="PrevModifier", EmitDefaultValue:=False)>
        Private m_PrevModifier As Modifier
        ''' <summary>
        ''' The Image type comes from Diamond.Common.Objects.Policy, imported above, not from any
        ''' drawing library.
        ''' </summary>
        <DataMember(Name:="Image", EmitDefaultValue:=False)>
        Private m_Image As Image
#End Region

#Region " Public Properties "
        ''' <summary>
        ''' Each property only reads or writes its backing field, with no validation.
        ''' </summary>
        Public Property VersionId() As Integer
            Get
                Return m_VersionId
            End Get
            Set(ByVal value As Integer)
                m_VersionId = value
            End Set
        End Property
        Public Property Modifier() As Modifier
            Get
                Return m_Modifier
            End Get
            Set(value As Modifier)
                m_Modifier = value
            End Set
        End Property
        Public Property PrevModifier() As Modifier
            Get
                Return m_PrevModifier
            End Get
            Set(value As Modifier)
                m_PrevModifier = value
            End Set
        End Property
        Public Property Image() As Image
            Get
                Return m_Image
            End Get
            Set(value As Image)
                m_Image = value
            End Set
        End Property
#End Region

    End Class

    ''' <summary>
    ''' Wrapper element for the request body, and the service contract must use the same string.
    ''' </summary>
    <MessageContract(WrapperName:="SaveTransactionlessModifier.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

End Namespace
