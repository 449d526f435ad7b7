Module Plataforma

    ' The platform choice (32 or 64 bits): passo2 detects it, passo2a replaces it, passo3 installs for it.
    Public os As Integer

End Module
