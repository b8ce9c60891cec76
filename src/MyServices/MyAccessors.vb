Namespace MyServices.MyAccessors
    ''' <summary>
    ''' Hands the settings dialog the main window that it fills: the default instance of Form1.
    ''' </summary>
    Friend Module Forms
        Public ReadOnly Property DoDeletePage_Setting() As Global.DoDeletePage.Form1
            Get
                Return Global.DoDeletePage.Form1
            End Get
        End Property
    End Module
End Namespace
