Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Modifiers
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ModifierService.LoadEditData
    ''' <summary>
    ''' Only the marked private field is serialized, under the fixed name EditData, so renaming the
    ''' field or property does not alter the message.
    ''' </summary>
    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Private Instance Fields "

        ''' <summary>
        ''' Omitted when Nothing, so a receiver must handle EditData being Nothing.
        ''' </summary>
        <DataMember(Name:="EditData", EmitDefaultValue:=False)>
        Private m_EditData As ModifierEditor

#End Region

#Region " Public Properties "
        ''' <summary>
        ''' Returns and stores the field with no defaulting, so nothing replaces a missing editor.
        ''' </summary>
        Public Property EditData() As ModifierEditor
            Get
                Return m_EditData
            End Get
            Set(ByVal value As ModifierEditor)
                m_EditData = value
            End Set
        End Property

#End Region

    End Class

    ''' <summary>
    ''' Wrapper element name for the reply body, so changing it breaks clients built against it.
    ''' </summary>
    <MessageContract(WrapperName:="LoadEditData.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
