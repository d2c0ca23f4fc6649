#!/usr/bin/env bash
# Stand-in for AutoCAD's part (AutoCAD and its LISP are not to be had): writes form.cfg (the screen)
# and CONFIG.dpc (the product code) into the program's folder, lays out the install that the screens
# read, starts the program with Mono on the display, waits for it to close and prints the answer
# files it left.
# Usage: stubs/autocad.sh NORMEREL|Cargas|Eletrodutos SCREEN [CODE]
#        stubs/autocad.sh --layout FOLDER [CODE]   (the install alone; the tests use it)
set -eu
root=$(cd "$(dirname "$0")/.." && pwd)

# Under MONO_IOMAP=all, System.IO maps backslashes to folders but not drive letters, and
# Image.FromFile opens its path as written. So C:\NORMEREL\normerel.ini stands both as the file
# of that literal name (File.Exists) and as C:/NORMEREL/normerel.ini (StreamReader), and each
# picture under the literal name that the code builds, all in the program's folder (File.Exists
# takes a literal name that starts with a drive letter as it is).
layout() {
  cd "$1"
  if [ -f normerel.ini ]; then
    mkdir -p C:/NORMEREL
    cp normerel.ini C:/NORMEREL/normerel.ini
    cp normerel.ini 'C:\NORMEREL\normerel.ini'
    # The files path ends in a backslash, and the code joins it with "\Imagens\" or "Imagens\".
    # Pictures of every code a screen can show: LORMETRA.SDF's products and junctions (junc and
    # junc2 show the junction codes they list), luminaria's four lights, and this code.
    pictures="int.jpg ext.jpg"
    for code in $(sqlite3 LORMETRA.SDF "SELECT CODIGO FROM PRODUTOS UNION SELECT CODIGO FROM JUNC") \
        DP040 DP041 DP042 DP043 "$2"; do
      pictures+=" ${code}a.jpg $code.jpg"
    done
    for picture in $pictures; do
      for name in "C:\\NORMEREL\\Imagens\\$picture" "C:\\NORMEREL\\\\Imagens\\$picture"; do
        [ -e "$name" ] || cp placeholder.jpg "$name"
      done
    done
  fi
  # Cargas reads config.dpc: one file with CONFIG.dpc on Windows, whose names ignore case (MONO_IOMAP does not).
  [ ! -f Cargas.exe ] || [ ! -f CONFIG.dpc ] || ln -sf CONFIG.dpc config.dpc
  # <StartupPath>\IMAGENS\SELECT\<code>a.jpg: File.Exists looks in folders, the picture is opened by
  # the literal name beside the program's folder.
  mkdir -p IMAGENS/SELECT
  cp placeholder.jpg "IMAGENS/SELECT/${2}a.jpg"
  cp placeholder.jpg "../$(basename "$1")\\IMAGENS\\SELECT\\${2}a.jpg"
}

if [ "$1" = --layout ]; then layout "$2" "${3-}"; exit 0; fi

# ---- config (002_config) --------------------------------------------------------------------------
# Usage: stubs/autocad.sh config ACAD_FOLDER [CURRENT_FOLDER]
#        stubs/autocad.sh config --registry ACAD_FOLDER   (the registry values alone; the tests use it)
# Stands in for an installed AutoCAD 2021: its registry values, in Mono's stores (HKEY_CURRENT_USER
# under $HOME/.mono/registry, HKEY_LOCAL_MACHINE under $MONO_REGISTRY_PATH, here by default the
# same user folder), and its support folder. Then runs config.exe from CURRENT_FOLDER (default: the
# current one) and prints the acad.lsp it appended to.
registry_value() { # KEY (lowercased path under the store) NAME VALUE
  mkdir -p "$1"
  local value=${3//&/"&amp;"}; value=${value//</"&lt;"}; value=${value//>/"&gt;"}
  printf '<values>\n<value name="%s" type="string">%s</value>\n</values>\n' "$2" "$value" > "$1/values.xml"
}
if [ "$1" = config ]; then
  export MONO_REGISTRY_PATH=${MONO_REGISTRY_PATH:-$HOME/.mono/registry}
  [ "${2-}" != --registry ] || shift
  [ -n "${2-}" ] || { echo "usage: $0 config ACAD_FOLDER [CURRENT_FOLDER]" >&2; exit 2; }
  mkdir -p "$2/support"
  acad=$(cd "$2" && pwd)
  user=$HOME/.mono/registry/CurrentUser/software/autodesk/autocad
  registry_value "$user" CurVer R24.0
  registry_value "$user/r24.0" CurVer ACAD-4101:409
  registry_value "$MONO_REGISTRY_PATH/LocalMachine/software/autodesk/autocad/r24.0/acad-4101:409" acadlocation "$acad"
  [ "$1" != --registry ] || exit 0
  cd "${3-.}"
  MONO_IOMAP=all mono "$root/002_config/src/bin/Debug/config.exe" || echo "config exited with $?"
  echo "== $acad/support/acad.lsp"; cat "$acad/support/acad.lsp"
  exit 0
fi
# ---- end of config ---------------------------------------------------------------------------------
case "$1" in
  NORMEREL) dir=$root/003_NORMEREL/src/bin/Debug ;;
  Cargas) dir=$root/001_Cargas/src/bin/Debug ;;
  Eletrodutos) dir=$root/004_Eletrodutos/src/bin/Debug ;;
  *) echo "usage: $0 NORMEREL|Cargas|Eletrodutos SCREEN [CODE]" >&2; exit 2 ;;
esac
code=${3-}
answers="resp.dpc resp2.dpc cancela.cfg pause.cfg resposta.cfg espera.cfg xey.cfg config.dpc leitos.dpc"
cd "$dir"
# junc and junc2 keep their listed codes in cod1.dpc ... cod4.dpc.
rm -f ${answers/xey.cfg/} CONFIG.dpc cod1.dpc cod2.dpc cod3.dpc cod4.dpc
# xey reads the width that eletrocalha left in xey.cfg.
[ "$2" = xey ] || rm -f xey.cfg
printf '%s\r\n' "$2" > form.cfg
[ -z "$code" ] || printf '%s\r\n' "$code" > CONFIG.dpc
layout "$dir" "$code"
# What AutoCAD's LISP leaves for some screens: the style code of bracadeira and vergacomp in
# C:\NORMEREL\ (the files path; both names, as the ini), and for the junctions the flange height
# and the piece type (junc.dpc, tipo.dpc: 4th and 5th arguments, e.g. junc DP740 50 ELETROCALHA).
case "$2" in
  bracadeira|vergacomp)
    cfg=$([ "$2" = bracadeira ] && echo braçadeira.cfg || echo verg.cfg)
    mkdir -p C:/NORMEREL
    printf '%s\r\n' "$code" > "C:/NORMEREL/$cfg"; cp "C:/NORMEREL/$cfg" "C:\\NORMEREL\\$cfg" ;;
  junc|junc2|junc3) printf '%s\r\n' "${4-50}" > junc.dpc; printf '%s\r\n' "${5-ELETROCALHA}" > tipo.dpc ;;
esac
MONO_IOMAP=all mono "$1.exe" || echo "$1 exited with $?"
for f in $answers; do
  if [ -f "$f" ]; then echo "== $f"; iconv -f WINDOWS-1252 -t UTF-8 "$f"; fi
done
