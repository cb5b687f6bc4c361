Module AppInitializer
End Module
