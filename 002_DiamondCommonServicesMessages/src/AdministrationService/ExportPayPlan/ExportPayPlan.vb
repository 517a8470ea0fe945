' Defines the messages for a pay plan export that takes no input beyond what RequestDataBase
' carries and returns a WriteSuccess flag.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Messages

Namespace AdministrationService.ExportPayPlan

    ''' <summary>
    ''' This class declares no members, so the serialized body holds only what the base class
    ''' contributes.
    ''' </summary>
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        Public Sub New()
            MyBase.New()
        End Sub
    End Class

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' False is not written. The caller reads a missing WriteSuccess as False, so a failed
        ''' write and an omitted flag look the same.
        ''' </summary>
        <DataMember(Name:="WriteSuccess", EmitDefaultValue:=False)> _
        Private m_WriteSuccess As Boolean
        Public Property WriteSuccess() As Boolean
            Get
                Return m_WriteSuccess
            End Get
            Set(ByVal value As Boolean)
                m_WriteSuccess = value
            End Set
        End Property


        Public Sub New()
            MyBase.new()
        End Sub
    End Class

    <MessageContract(WrapperName:="ExportPayPlan.Request")> _
    Public Class Request : Inherits RequestBase(Of RequestData)
        Sub New()
            MyBase.New()
        End Sub
    End Class

    <MessageContract(WrapperName:="ExportPayPlan.Response")> _
    Public Class Response : Inherits ResponseBase(Of ResponseData)
        Public Sub New()
            MyBase.new()
        End Sub
    End Class
End Namespace
