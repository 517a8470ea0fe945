' Declares the ISubmitDataManager web service binding with four web methods; ValidateHashes takes
' its DataSet ByRef, so an implementation can replace the caller's DataSet outright.
Imports Diamond.Common.StaticDataManager.Objects
Imports System.Web.Services

Namespace Global.Diamond.Common.StaticDataManager.Interfaces

    <WebServiceBinding(Name:="ISubmitDataManager", Namespace:="http://www.vendor.example/diamond/SubmitDataManager")> _
    Public Interface ISubmitDataManager

        <WebMethod()> Sub ValidateHashes(ByRef dataUpdates As DataSet)

        <WebMethod()> Function GetData() As DataSet

        <WebMethod()> Sub ClearDataAsRoot()

        <WebMethod()> Sub ClearData(rootClearer As Boolean)

    End Interface

End Namespace
