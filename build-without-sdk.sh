#!/usr/bin/env bash
# For a machine whose .NET SDK is missing or broken (run-tests.sh calls it then): builds the same
# projects as `dotnet build` into the same bin folders, with Roslyn's compilers from NuGet run
# under Mono against Mono's net48 reference assemblies. Packages come from the NuGet source named
# in the NuGet config, into the usual package folder.
set -euo pipefail
cd "$(dirname "$0")"
packages=~/.nuget/packages
package() { # id version: the package's folder, fetched when it is not there yet
  local id=${1,,} dir=$packages/${1,,}/$2
  if [ ! -d "$dir" ]; then
    local index base
    index=$(grep -o 'https://[^"]*index.json' ~/.nuget/NuGet/NuGet.Config | head -1)
    base=$(curl -sfL "$index" | tr -d ' \n' | grep -o '"@id":"[^"]*","@type":"PackageBaseAddress/3.0.0"' | cut -d'"' -f4)
    curl -sfL "$base$id/$2/$id.$2.nupkg" -o /tmp/$id.nupkg
    mkdir -p "$dir" && unzip -q -o /tmp/$id.nupkg -d "$dir"
  fi
  echo "$dir"
}
roslyn=$(package Microsoft.Net.Compilers.Toolset 4.14.0)/tasks/net472
api=/usr/lib/mono/4.8-api
obj=obj/without-sdk
mkdir -p $obj
framework=(-noconfig -nostdlib -lib:$api -lib:$api/Facades -r:mscorlib.dll -r:System.dll -r:System.Core.dll
  -r:System.Data.dll -r:System.Drawing.dll -r:System.Xml.dll -r:System.Xml.Linq.dll -r:System.Windows.Forms.dll
  -r:System.Runtime.Serialization.dll -r:System.Numerics.dll -debug:portable -nologo)
csharp() { # assembly sources... [-r:reference...]
  local name=$1; shift
  mono $roslyn/csc.exe "${framework[@]}" -warn:0 -langversion:latest \
    -target:library -out:$obj/$name.dll "$@"
}
csharp Stubs stubs/*.cs
csharp Interop.Excel_OCX 003_ExcelOCX/src/*.cs -r:$obj/Stubs.dll
csharp Interop.Word_OCX 004_WordOCX/src/*.cs -r:$obj/Stubs.dll
stdole=($(package stdole 17.14.40260)/lib/net472/stdole.dll
  $(package Microsoft.VisualStudio.Interop 17.14.40260)/lib/net472/Microsoft.VisualStudio.Interop.dll
  $(package Microsoft.VisualStudio.Imaging.Interop.14.0.DesignTime 17.14.40254)/lib/net472/Microsoft.VisualStudio.Imaging.Interop.14.0.DesignTime.dll)
csharp Interop.VIDEOCAPXLib 005_VIDEOCAPXLib/src/*.cs "${stdole[@]/#/-r:}"
csharp AxInterop.Excel_OCX 001_AxExcelOCX/src/*.cs -r:$obj/Stubs.dll -r:$obj/Interop.Excel_OCX.dll
csharp AxInterop.Word_OCX 002_AxWordOCX/src/*.cs -r:$obj/Stubs.dll -r:$obj/Interop.Word_OCX.dll
parts=(); for part in Stubs Interop.Excel_OCX Interop.Word_OCX Interop.VIDEOCAPXLib AxInterop.Excel_OCX AxInterop.Word_OCX; do
  parts+=(-r:$obj/$part.dll)
done

# The program: the options, imports and resource names that zenlaria.vbproj gives.
resources=()
for resx in 006_zenlaria/src/*.resx; do
  name=zenlaria.$(basename "$resx" .resx).resources
  (cd "$(dirname "$resx")" && resgen "$(basename "$resx")" "$OLDPWD/$obj/$name")
  resources+=(-resource:$obj/$name)
done
echo '<Assembly: System.Runtime.CompilerServices.InternalsVisibleTo("zenlaria.Tests")>' >$obj/AssemblyInfo.vb
basic=(-vbruntime:$api/Microsoft.VisualBasic.dll -r:Microsoft.VisualBasic.dll -optionstrict- -optionexplicit+
  -optioninfer+ -optioncompare:binary -nowarn -langversion:latest)
mono $roslyn/vbc.exe "${framework[@]}" "${basic[@]}" -target:winexe -out:$obj/zenlaria.exe -rootnamespace:zenlaria \
  -define:'CONFIG="Debug",DEBUG=-1,TRACE=-1,_MyType="WindowsFormsWithCustomSubMain"' -main:zenlaria.GartedorForm \
  -imports:Microsoft.VisualBasic,System,System.Collections,System.Collections.Generic,System.Data,System.Diagnostics,System.Drawing,System.Windows.Forms \
  "${parts[@]}" "${stdole[@]/#/-r:}" "${resources[@]}" 006_zenlaria/src/*.vb $obj/AssemblyInfo.vb

# The tests, with the options and imports that zenlaria.Tests.vbproj gives.
xunit=($(package xunit.abstractions 2.0.3)/lib/net35/xunit.abstractions.dll
  $(package xunit.assert 2.9.3)/lib/netstandard1.1/xunit.assert.dll
  $(package xunit.extensibility.core 2.9.3)/lib/net452/xunit.core.dll
  $(package xunit.extensibility.execution 2.9.3)/lib/net452/xunit.execution.desktop.dll)
package xunit.runner.console 2.9.3 >/dev/null
facades=($api/Facades/*.dll)
mono $roslyn/vbc.exe "${framework[@]}" "${basic[@]}" -target:library -out:$obj/zenlaria.Tests.dll \
  -rootnamespace:zenlaria.Tests "${facades[@]/#/-r:}" "${xunit[@]/#/-r:}" \
  -imports:Microsoft.VisualBasic,System,System.Collections,System.Drawing,System.IO,System.Windows.Forms,Xunit,zenlaria \
  "${parts[@]}" -r:$obj/zenlaria.exe 006_zenlaria/tests/*.vb

# The two bin folders, as dotnet build fills them.
program=(${parts[@]#-r:} $obj/zenlaria.exe "${stdole[@]}" 006_zenlaria/data/*)
for bin in 006_zenlaria/src/bin/Debug/net48 006_zenlaria/tests/bin/Debug/net48; do
  mkdir -p $bin && cp "${program[@]}" $obj/*.pdb $bin
done
cp $obj/zenlaria.Tests.dll "${xunit[@]}" 006_zenlaria/tests/bin/Debug/net48
