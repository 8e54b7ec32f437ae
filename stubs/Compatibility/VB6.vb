' Stand-in for Microsoft.VisualBasic.Compatibility (the VB6 compatibility library, not to be had
' under Mono): the two members the add-in calls, handed on to the VB run-time library.
Namespace Microsoft.VisualBasic.Compatibility.VB6

    Public Module Support

        Public Function GetHInstance() As System.IntPtr
            Return System.Runtime.InteropServices.Marshal.GetHINSTANCE(GetType(Support).Module)
        End Function

        Public Function Format(ByVal expression As Object, Optional ByVal style As String = "") As String
            ' As in VB6, a numeric string (e.g. "&h1A") is formatted as the number it stands for.
            If TypeOf expression Is String AndAlso IsNumeric(expression) Then expression = CDbl(expression)
            Return Strings.Format(expression, style)
        End Function

    End Module

End Namespace
