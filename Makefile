# make: builds the stand-in card and every project; make test: also runs all tests;
# make run: starts the program on the stand-in card; make example: runs the library's example.
NUGET_PACKAGES ?= $(HOME)/.nuget/packages
RUNNER = $(NUGET_PACKAGES)/xunit.runner.console/2.9.3/tools/net452/xunit.console.exe
TESTS = 001_RemoteIO/tests/bin/Debug/net48/RemoteIO.Tests.dll 002_vbnet/tests/bin/Debug/net48/vbnet.Tests.dll
export LD_LIBRARY_PATH := $(CURDIR)/stubs

all: stubs/libTpci107dll.so
	dotnet build Tpci107.slnx

stubs/libTpci107dll.so: stubs/Tpci107dll.c
	cc -shared -fPIC -o $@ $<

test: all
	xvfb-run -a mono $(RUNNER) $(TESTS) -noshadow

run: all
	mono 002_vbnet/src/bin/Debug/net48/vbnet.exe

example: all
	mono 001_RemoteIO/example/bin/Debug/net48/RemoteIO.Example.exe

.PHONY: all test run example
