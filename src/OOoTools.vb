''' <summary>
''' The connection to the office suite, through which the treatment sheets and Sanjeevini.ods are
''' read. Callers drive the suite late bound through Module1's OpenOffice and StarDesktop.
''' </summary>
Module OOoTools

    Public Sub ConnectOpenOffice()
        Try
            If OpenOffice Is Nothing Then OpenOffice = CreateObject("com.sun.star.ServiceManager")
            StarDesktop = OpenOffice.createInstance("com.sun.star.frame.Desktop")
        Catch
            MsgBox(OOo_connectKO)
        End Try
    End Sub

End Module
