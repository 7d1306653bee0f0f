#!/bin/bash
# MT0902 の起動：必要なものを入れ、サンプルデータベースを用意し、ビルドして mono で実行する
set -e
cd "$(dirname "$0")/.."
bash tools/setup.sh
bash db/load.sh
dotnet build src/MT0902.vbproj -nologo -v q
cd src/bin/Debug/net48
LANG=ja_JP.UTF-8 MONO_IOMAP=all exec mono MT0902.exe "$@"
