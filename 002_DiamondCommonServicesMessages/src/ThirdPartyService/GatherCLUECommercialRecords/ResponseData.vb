' Response payload holding the ClueReportFile returned for a GatherCLUECommercialRecords request.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.ThirdParty

Namespace ThirdPartyService.GatherCLUECommercialRecords

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Private Members "

        <DataMember(Name:="File", EmitDefaultValue:=False)>
        Private m_File As ClueReportFile

#End Region

#Region " Properties "

        Public Property File() As ClueReportFile
            Get
                ' Lazy creation means File never returns Nothing: reading it on a response that
                ' carried no file creates and stores an empty ClueReportFile.
                If m_File Is Nothing Then
                    m_File = New ClueReportFile
                End If
                Return m_File
            End Get
            Set(ByVal inValue As ClueReportFile)
                m_File = inValue
            End Set
        End Property

#End Region

    End Class


End Namespace
