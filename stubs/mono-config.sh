#!/usr/bin/env bash
# Writes a copy of Mono's config in which SerialPort can open a pseudo-terminal (its modem-signal
# call, which a pty lacks, is mapped to a harmless one) and prints the copy's path, for MONO_CONFIG.
# Real hardware needs none of this.
config=/tmp/uslc1-mono-config
sed '/<dllmap dll="MonoPosixHelper"/i <dllmap dll="MonoPosixHelper"><dllentry dll="libc.so.6" name="set_signal" target="getpid"/></dllmap>' /etc/mono/config > $config
echo $config
