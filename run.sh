#!/bin/sh
# Builds Icon Hider and starts it under Mono; IHicons is kept in the folder it is started from.
here=$(cd "$(dirname "$0")" && pwd)
dotnet build "$here/src" -c Release -nologo -v q -clp:ErrorsOnly || exit 1
PATH="$here/stubs:$PATH" exec mono "$here/src/bin/Release/net48/Icon Hider.exe"
