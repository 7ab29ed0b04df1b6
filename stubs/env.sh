# Puts the stand-ins in stubs/bin on PATH and LD_LIBRARY_PATH, and lets Mono take the program's
# backslash paths.
export PATH="$PWD/stubs/bin:$PATH" LD_LIBRARY_PATH="$PWD/stubs/bin${LD_LIBRARY_PATH:+:$LD_LIBRARY_PATH}" MONO_IOMAP=all
