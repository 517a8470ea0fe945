Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Modifiers

Namespace ModifierService.SaveEditData
    ''' <summary>
    ''' Serialization goes through the two marked private fields under the names Success and
    ''' ModifierEditor.
    ''' </summary>
    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Private Instance Fields "

        ''' <summary>
        ''' False is not sent. A receiver of a failed save with no editor sees False and Nothing.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean
        ''' <summary>
        ''' Nothing is dropped from the message, so even after a successful save the editor arrives
        ''' as Nothing if the service did not set it.
        ''' </summary>
        <DataMember(Name:="ModifierEditor", EmitDefaultValue:=False)>
        Private m_ModifierEditor As ModifierEditor

#End Region

#Region " Public Properties "
        ''' <summary>
        ''' Stores and returns the flag directly, and only an explicit True survives the round trip
        ''' as a distinct value.
        ''' </summary>
        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal value As Boolean)
                m_Success = value
            End Set
        End Property
        ''' <summary>
        ''' Plain pass-through, so the receiver gets whatever editor the service placed here, or
        ''' Nothing.
        ''' </summary>
        Public Property ModifierEditor() As ModifierEditor
            Get
                Return m_ModifierEditor
            End Get
            Set(value As ModifierEditor)
                m_ModifierEditor = value
            End Set
        End Property

#End Region

    End Class

    ''' <summary>
    ''' Reply wrapper element, and clients must use the same name.
    ''' </summary>
    <MessageContract(WrapperName:="SaveEditData.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
