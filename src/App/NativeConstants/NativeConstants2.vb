' Holds a fixed set of unsigned integer codes for use inside this assembly, each a constant whose
' name repeats its own decimal value.
Namespace App.NativeConstants

    ''' <summary>
    ''' Callers compile each constant's value into their own code, so a change made here takes
    ''' effect only after they are rebuilt.
    ''' </summary>
    Friend Class NativeConstants2

        Public Const Code4864 As UInteger = 4864UI
        Public Const Code4866 As UInteger = 4866UI
        Public Const Code4867 As UInteger = 4867UI
        Public Const Code4868 As UInteger = 4868UI
        Public Const Code4869 As UInteger = 4869UI
        ''' <summary>
        ''' The declarations are not in numeric order, with 4960 placed among the 4860s, and nothing
        ''' here depends on that order.
        ''' </summary>
        Public Const Code4960 As UInteger = 4960UI
        Public Const Code4870 As UInteger = 4870UI
        Public Const Code4961 As UInteger = 4961UI
        Public Const Code4871 As UInteger = 4871UI
        Public Const Code4962 As UInteger = 4962UI
        Public Const Code4872 As UInteger = 4872UI
        Public Const Code4873 As UInteger = 4873UI
        Public Const Code4880 As UInteger = 4880UI
        Public Const Code4881 As UInteger = 4881UI
        Public Const Code4882 As UInteger = 4882UI
        Public Const Code4883 As UInteger = 4883UI
        Public Const Code4884 As UInteger = 4884UI
        Public Const Code4928 As UInteger = 4928UI
        Public Const Code4929 As UInteger = 4929UI
        Public Const Code4930 As UInteger = 4930UI
        Public Const Code4931 As UInteger = 4931UI
        Public Const Code4932 As UInteger = 4932UI
        Public Const Code4933 As UInteger = 4933UI
        Public Const Code4934 As UInteger = 4934UI
        Public Const Code4935 As UInteger = 4935UI
        Public Const Code4936 As UInteger = 4936UI
        Public Const Code4937 As UInteger = 4937UI
        Public Const Code4944 As UInteger = 4944UI
        Public Const Code4945 As UInteger = 4945UI
        Public Const Code4946 As UInteger = 4946UI
        Public Const Code4947 As UInteger = 4947UI
        ''' <summary>
        ''' The values run from 4096 at the lowest to 4962 at the highest, with gaps between groups.
        ''' </summary>
        Public Const Code4096 As UInteger = 4096UI
        Public Const Code4127 As UInteger = 4127UI
        Public Const Code4608 As UInteger = 4608UI
        ''' <summary>
        ''' Each name spells out its value, so changing a value without renaming it leaves the name
        ''' stating a different number.
        ''' </summary>
        Public Const Code4615 As UInteger = 4615UI

    End Class
End Namespace
