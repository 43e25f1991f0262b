#!/bin/bash
# Stand-in for the Windows machine MzRegistryBackup runs on, prepared in the folder it is given
# (outside the repository). What is there already is kept, so the hives keep their changes:
#   SystemDrive/REGISTRY/MACHINE|USER/<hive>  the loaded hives, as files (read by libadvapi32.so)
#   SystemDrive/Windows                       the schtasks, control and shutdown stand-ins' records
#   SystemDrive/Windows/System32              libadvapi32.so and libkernel32.so, built from stubs/*.c
#                                             (LD_LIBRARY_PATH); not in lib/, where the runtime in
#                                             bin/ would find them without it
#   registry/                                 Mono's machine registry (MONO_REGISTRY_PATH), holding
#                                             HKLM\SYSTEM\CurrentControlSet\Control\hivelist
#   home/                                     HOME: Mono keeps the user's registry in it
#   mono.config                               Mono's config (MONO_CONFIG), sending kernel32.dll to the
#                                             stand-in instead of Mono's few built-in functions
#   bin/                                      schtasks.exe, control and shutdown.exe, each also under
#                                             the name with a leading backslash, which Mono looks for;
#                                             and MzRegistryBackup, a copy of the Mono runtime that
#                                             runs the program, so its process bears the program's
#                                             name as on Windows (Mono names other processes after
#                                             their executable file)
#   env                                       the variables that point the program at all of this
set -e
machine=$(mkdir -p "$1" && cd "$1" && pwd)
stubs=$(cd "$(dirname "$0")" && pwd)
drive=$machine/SystemDrive
list=$machine/registry/LocalMachine/system/currentcontrolset/control/hivelist
mkdir -p "$drive/REGISTRY/MACHINE" "$drive/REGISTRY/USER" "$drive/Windows/Tasks" "$list" "$drive/Windows/System32" "$machine/home" "$machine/bin"

hives="MACHINE/SOFTWARE:40000 MACHINE/SYSTEM:30000 MACHINE/SAM:8192 MACHINE/SECURITY:12288 USER/.DEFAULT:20000 USER/S-1-5-21-1004336348-1177238915-682003330-1001:16384"
if [ ! -f "$list/values.xml" ]; then
    {
        echo '<values>'
        # Windows lists HARDWARE with no file: it lives in memory only.
        echo '<value name="\REGISTRY\MACHINE\HARDWARE" type="string"></value>'
        for hive in $hives; do
            name=${hive%:*}
            yes "regf $name" | head -c "${hive#*:}" > "$drive/REGISTRY/$name"
            echo "<value name=\"\\REGISTRY\\${name//\//\\}\" type=\"string\">\\Device\\HarddiskVolume1\\REGISTRY\\${name//\//\\}</value>"
        done
        echo '</values>'
    } > "$list/values.xml"
fi

gcc -shared -fPIC -O2 -o "$drive/Windows/System32/libadvapi32.so" "$stubs/advapi32.c"
gcc -shared -fPIC -O2 -o "$drive/Windows/System32/libkernel32.so" "$stubs/kernel32.c"
sed -e 's|<dllmap dll="i:kernel32.dll">|<dllmap dll="i:kernel32.dll" target="libkernel32.so"/>|' -e '/mono_win32_compat/,/<\/dllmap>/d' \
    /etc/mono/config > "$machine/mono.config"
for program in schtasks.exe control shutdown.exe; do
    ln -sf "$stubs/$program" "$machine/bin/$program"
    ln -sf "$stubs/$program" "$machine/bin/\\$program"
done
runtime=$(readlink -f "$(command -v mono)")
# Replaced only when it changed: a running program's process loses its name with its file.
cmp -s "$runtime" "$machine/bin/MzRegistryBackup" || cp --remove-destination "$runtime" "$machine/bin/MzRegistryBackup"

cat > "$machine/env" <<END
export SystemDrive='$drive'
export MONO_REGISTRY_PATH='$machine/registry'
export LD_LIBRARY_PATH='$drive/Windows/System32'
export PATH='$machine/bin':\$PATH
export HOME='$machine/home'
export MONO_CONFIG='$machine/mono.config'
export MONO_IOMAP=all
END
