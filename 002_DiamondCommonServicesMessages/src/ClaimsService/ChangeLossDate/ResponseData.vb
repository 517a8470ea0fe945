' Result body for ChangeLossDate, made of two flags: one saying whether the policy image changed
' and one for success.
Imports System.Runtime.Serialization
Imports Diamond.Common.Services.Messages.PolicyService
Namespace ClaimsService.ChangeLossDate
    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase


#Region "Locale Fields"
        <DataMember(Name:="PolicyImageChanged", EmitDefaultValue:=False)> _
        Private m_PolicyImageChanged As Boolean

        ''' <summary>
        ''' False is not emitted, so a missing Success element and an explicit failure both
        ''' deserialize to False; the same holds for PolicyImageChanged.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)> _
        Private m_Success As Boolean


#End Region

#Region "Properties"

        Public Property PolicyImageChanged As Boolean
            Set(value As Boolean)
                m_PolicyImageChanged = value
            End Set
            Get
                Return m_PolicyImageChanged
            End Get
        End Property

        Public Property Success As Boolean
            Set(value As Boolean)
                m_Success = value
            End Set
            Get
                Return m_Success
            End Get
        End Property


#End Region


    End Class
End Namespace
