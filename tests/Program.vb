Imports NUnit.Engine

''' <summary>Runs this assembly's tests in this process, so that Application.ExecutablePath is this exe.</summary>
Module Program

    Function Main() As Integer
        Dim package As New TestPackage(GetType(Program).Assembly.Location)
        ' Running in this process and AppDomain keeps BaseDirectory, from which Helpers builds
        ' every path, at this exe's folder.
        package.AddSetting("ProcessModel", "InProcess")
        package.AddSetting("DomainUsage", "None")
        Dim result As Xml.XmlNode = TestEngineActivator.CreateInstance().GetRunner(package).Run(Nothing, TestFilter.Empty)
        ' Prints each failed case with its message.
        For Each failure As Xml.XmlNode In result.SelectNodes("//test-case[@result='Failed']")
            Console.WriteLine("FAILED " & failure.Attributes("fullname").Value & ": " & failure.SelectSingleNode("failure/message").InnerText)
        Next
        Console.WriteLine(result.Attributes("passed").Value & " passed, " & result.Attributes("failed").Value & " failed")
        ' The exit code is the number of failures, so 0 means every test passed.
        Return CInt(result.Attributes("failed").Value)
    End Function

End Module
