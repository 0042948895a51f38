// Build step for the stand-in of System.Data.OleDb (stubs/OleDb): the compilers take System.Data.OleDb from
// System.Data, so this points a compiled assembly's references to types of that namespace at the stand-in.
// Usage: OleDbRetarget <assembly> <OleDbStandIn.dll>. An assembly that names no such type is left as it is,
// so running it twice is harmless.
using System.IO;
using System.Linq;
using Mono.Cecil;

string file = args[0];
string pdb = Path.ChangeExtension(file, ".pdb");
var parameters = new ReaderParameters { ReadingMode = ReadingMode.Immediate };
if (File.Exists(pdb))
{
    parameters.ReadSymbols = true;
    parameters.SymbolStream = new MemoryStream(File.ReadAllBytes(pdb));
}
using var module = ModuleDefinition.ReadModule(new MemoryStream(File.ReadAllBytes(file)), parameters);

var oleDbTypes = module.GetTypeReferences()
    .Where(type => type.Namespace == "System.Data.OleDb" && type.Scope is AssemblyNameReference { Name: "System.Data" })
    .ToList();
if (oleDbTypes.Count == 0)
    return;

AssemblyNameReference standIn;
using (var standInModule = ModuleDefinition.ReadModule(args[1]))
    standIn = new AssemblyNameReference(standInModule.Assembly.Name.Name, standInModule.Assembly.Name.Version);
module.AssemblyReferences.Add(standIn);
foreach (var type in oleDbTypes)
    type.Scope = standIn;
module.Write(file, new WriterParameters { WriteSymbols = parameters.ReadSymbols });
