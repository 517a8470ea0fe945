' A short example of the libraries, used as a caller would: reads a policy image saved as
' DataContract XML, copies it, changes the copy and writes it back as XML and JSON; looks up
' a marital status in system data read from a DataSet's XML; and signs on through the login
' service's proxy, in process.
Imports System.IO
Imports Diamond.Common.Objects
Imports Diamond.Common.Services.Messages
Imports Diamond.Common.Services.Proxies

Module Program

    Function Main(args As String()) As Integer
        If args.Length <> 1 Then
            Console.Error.WriteLine("usage: Example.exe <policy image .xml>")
            Return 2
        End If

        Dim fileName As String = args(0)
        Dim original As Policy.Image
        Try
            original = InsObject.LoadFromFile(Of Policy.Image)(fileName)
        Catch ex As Exception
            Console.Error.WriteLine("Example: cannot read a policy image from " & fileName & ": " & ex.Message)
            Return 1
        End Try

        Console.WriteLine("Policy number:     " & original.PolicyNumber & "-" & original.PolicyNumberSuffix)
        Console.WriteLine("Effective:         " & original.EffectiveDate.ToString("yyyy-MM-dd") & " to " & original.ExpirationDate.ToString("yyyy-MM-dd"))
        Console.WriteLine("Full term premium: " & original.FullTermPremium.ToString("0.00"))

        Dim copy = DirectCast(original.MakeCopy(), Policy.Image)
        copy.FullTermPremium += 100D
        Console.WriteLine("Copy's premium:    " & copy.FullTermPremium.ToString("0.00"))
        Console.WriteLine("IsEqualTo:         " & original.IsEqualTo(copy))
        Console.WriteLine("IsChanged:         original " & original.IsChanged & ", copy " & copy.IsChanged)

        Dim outName As String = Path.ChangeExtension(fileName, ".copy")
        copy.DumpToFile(outName & ".xml")
        File.WriteAllText(outName & ".json", copy.ToJSON())
        Console.WriteLine("Copy written to    " & outName & ".xml and .json")

        Dim staticDataFile As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "SampleSystemData.xml")
        Dim systemData As Diamond.Common.StaticDataManager.SystemData
        Try
            Dim ds As New Data.DataSet
            ds.ReadXml(staticDataFile)
            systemData = New Diamond.Common.StaticDataManager.SystemData(ds, 0, 1)
        Catch ex As Exception
            Console.Error.WriteLine("Example: cannot read system data from " & staticDataFile & ": " & ex.Message)
            Return 1
        End Try
        Console.WriteLine("Marital status 2:  " & systemData.GetMaritalStatus(2).Description)

        Dim login As New LoginService.GetDiamTokenForUsernamePassword.Request
        login.RequestData.LoginName = "example"
        login.RequestData.Password = "example"
        Dim answer = New LoginServiceProxy().GetDiamTokenForUsernamePassword(login)
        Console.WriteLine("Login service:     user id " & answer.ResponseData.DiamondSecurityToken.DiamUserId)
        Return 0
    End Function

End Module
