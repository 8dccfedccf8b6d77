<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs each test from the program's folder, where it finds its data, as the start command does,
''' with no choices kept from an earlier start.
''' </summary>
Public MustInherit Class AppTest
    Protected Sub New()
        Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
        File.Delete(FileConfigurazione)
    End Sub
End Class
