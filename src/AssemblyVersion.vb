<Assembly: System.Reflection.AssemblyVersion(InventorBuilder.VersionInfo.AssemblyVersion)>
<Assembly: System.Reflection.AssemblyFileVersion(InventorBuilder.VersionInfo.AssemblyVersion)>
