' Stand-in for the obfuscator's resource loaders (ldr) that the shipped build called at the end of
' InitializeComponentPart5. They hid resources that can't be had and aren't rebuilt here: these
' load nothing and only let the form start. The form's own resources come from Form1.resx.
Namespace ldr
    Friend Class FormResourceLoader
        Public Shared Sub load_resources(ByVal form As Form)
        End Sub
    End Class

    Friend Class ExtraResourceLoader
        Public Shared Sub load_resources(ByVal form As Form)
        End Sub
    End Class
End Namespace
