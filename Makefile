# `make` builds PowerRadio, its tests and the tuner stand-in (stubs/) beside both;
# `make test` also runs the tests (they need an X display).
PROGRAM := src/bin/Debug/net48
TESTS := tests/bin/Debug/net48
STANDIN := -shared -fPIC -pthread -DSTATIONS_FILE='"$(CURDIR)/stubs/stations.txt"'

all:
	dotnet build tests/PowerRadio.Tests.vbproj
	for dir in $(PROGRAM) $(TESTS); do \
		gcc $(STANDIN) -o $$dir/libGFMAPI.so stubs/gfmapi.c && \
		gcc -shared -fPIC -o $$dir/libcoredll.so stubs/coredll.c || exit 1; \
	done

test: all
	MONO_IOMAP=all mono "$$(dotnet msbuild tests/PowerRadio.Tests.vbproj -getProperty:XunitConsole48Path)" \
		$(TESTS)/PowerRadio.Tests.dll -noshadow -parallel none

.PHONY: all test
