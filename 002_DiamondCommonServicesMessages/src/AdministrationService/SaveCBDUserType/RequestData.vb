' Defines the request data for saving one UsersCompanyBranchDeptUserType record, sent under the
' name CBDUserTypeRecord.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Administration

Namespace AdministrationService.SaveCBDUserType

    <DataContract(), KnownType(GetType(UsersCompanyBranchDeptUserType))> _
Public Class RequestData : Inherits RequestDataBase

        Public Sub New()
            MyBase.New()
        End Sub

#Region "Data Members"

        ''' <summary>
        ''' Nothing until set; with EmitDefaultValue False a Nothing record is left out of the
        ''' message, and KnownType on the class lets the serializer handle this type.
        ''' </summary>
        <DataMember(Name:="CBDUserTypeRecord", EmitDefaultValue:=False)> _
        Private m_CBDUserType As UsersCompanyBranchDeptUserType

#End Region

#Region "Properties"

        Public Property CBDUserTypeRecord() As UsersCompanyBranchDeptUserType
            Get
                Return m_CBDUserType
            End Get
            Set(ByVal Value As UsersCompanyBranchDeptUserType)
                m_CBDUserType = Value
            End Set
        End Property

#End Region

    End Class

End Namespace
