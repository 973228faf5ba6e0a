Partial Friend Module WebBrowserWrapper

    ''' <summary>
    ''' The flags the browser control passes with NewWindow3. 0 means no flags.
    ''' </summary>
    <Flags()> _
    Public Enum NewWindowFlags
        None = 0
    End Enum

End Module
