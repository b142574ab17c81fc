# make test: builds the stand-ins, the program and the tests, and runs the tests under Xvfb on Mono.
# make run: builds and starts the program against the stand-ins.
export LD_LIBRARY_PATH := $(CURDIR)/stubs
export MONO_IOMAP := all
STUBS := stubs/libFTD2XX.so stubs/libshell32.so
XUNIT := $(or $(NUGET_PACKAGES),$(HOME)/.nuget/packages)/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe

test: $(STUBS)
	dotnet build tests -nologo
	cd tests/bin/Debug/net48 && xvfb-run -a mono $(XUNIT) TellaLixDemoBoardsDC1674AA.Tests.exe -parallel none

run: $(STUBS)
	dotnet build src -nologo
	mono src/bin/Debug/net48/TellaLixDemoBoardsDC1674AA.exe

stubs/libFTD2XX.so: stubs/ftd2xx.c
	gcc -shared -fPIC -O2 -Wall -o $@ $<

stubs/libshell32.so: stubs/shell32.c
	gcc -shared -fPIC -O2 -Wall -o $@ $<

.PHONY: test run
