# make test: builds every part and the stand-ins in stubs/, then runs each test project in its own
#            stand-in environment (run/test/<project>/).
# make check P=<NNN_Part>: the same for one part only.
# make run APP=<Name>: builds, prepares run/ and starts that program under Mono from its folder.
SHELL := /bin/bash
STUBS := $(CURDIR)/stubs
NATIVE := $(STUBS)/bin/libkernel32ini.so $(STUBS)/bin/suite-program
TESTS := $(wildcard */tests/*.Tests.*proj)

.PHONY: build test check run clean install-standins run-tests link-parts
build: $(NATIVE)
	dotnet build Suite.slnx -v q -nologo -clp:NoSummary
	@$(MAKE) -s install-standins

# The suite-program stand-in under each name of stubs/suite-programs.txt, next to that part's program.
install-standins:
	@grep -v '^#' $(STUBS)/suite-programs.txt | while IFS='|' read -r app name; do \
	    for exe in *_$$app/src/bin/Debug/net48/$$app.exe *_$$app/tests/bin/Debug/net48/$$app.exe; do \
	        [ -f "$$exe" ] && cp $(STUBS)/bin/suite-program "$$(dirname "$$exe")/$$name"; \
	    done; done; true

$(STUBS)/bin/libkernel32ini.so: $(STUBS)/kernel32ini.c
	@mkdir -p $(@D)
	gcc -shared -fPIC -O2 -Wall -o $@ $<

$(STUBS)/bin/suite-program: $(STUBS)/suite-program.c
	@mkdir -p $(@D)
	gcc -O2 -Wall -o $@ $<

test: build
	@$(MAKE) -s run-tests TESTS="$(TESTS)"

check: $(NATIVE)
	@for proj in $(P)/tests/*.Tests.*proj; do dotnet build $$proj -v q -nologo -clp:NoSummary || exit 1; done
	@$(MAKE) -s install-standins
	@$(MAKE) -s run-tests TESTS="$$(ls $(P)/tests/*.Tests.*proj)"

run-tests:
	@status=0; for proj in $(TESTS); do \
	    name=$$(basename $${proj%.*}); \
	    rm -rf run/test/$$name; \
	    $(STUBS)/suite-env.sh run/test/$$name dotnet test $$proj --no-build -nologo -v q || status=1; \
	done; exit $$status

# Parts that others start, as starters of this build's program in run/path (on PATH): ObbeZa.exe, which 009
# starts by name; SelviNix.exe and BraraVo.exe, which the links suite-env.sh makes at their Windows paths
# (stubs/installed-part) start. Mono names every program's process after the file it runs as (mono-sgen):
# these and the program make run starts run as a link to mono named after them (run/mono/<Name>), so a
# process-name check finds them as on Windows (006 and 008 look for BraraVo). 003's check of
# C:\ProgramData\...\IXRORIOData.ini (Mono looks for that name in the working folder) finds the run's data file.
MONO := $(realpath $(shell command -v mono))
link-parts:
	@mkdir -p run/path run/mono && for app in ObbeZa SelviNix BraraVo $(APP); do ln -f $(MONO) run/mono/$$app 2>/dev/null || cp -f $(MONO) run/mono/$$app; done
	@for exe in 008_ObbeZa/src/bin/Debug/net48/ObbeZa.exe 006_SelviNix/src/bin/Debug/net48/SelviNix.exe 009_BraraVo/src/bin/Debug/net48/BraraVo.exe; do \
	    app=$$(basename $$exe .exe); printf '#!/bin/sh\nexec "%s" "%s" "$$@"\n' $(CURDIR)/run/mono/$$app $(CURDIR)/$$exe > run/path/$$app.exe && chmod +x run/path/$$app.exe; done
	@ln -sfn "$(CURDIR)/run/ProgramData/Northwind Tech/IXRORIO/IXRORIOData.ini" '003_MiroTro/src/bin/Debug/net48/C:\ProgramData\Northwind Tech\IXRORIO\IXRORIOData.ini'

run: build link-parts
	@test -n "$(APP)" || { echo "usage: make run APP=<Name>"; exit 2; }
	@# EVLARO closes unless the main app runs: its stand-in (up a few seconds each) is started first, and again
	@[ "$(APP)" != EVLARO ] || (cd 001_EVLARO/src/bin/Debug/net48 && for i in 1 2 3 4 5; do STANDIN_LOG=$(CURDIR)/run/standins.log "./Northwind Tech Help" & sleep 4; done) &
	@exe=$$(ls *_$(APP)/src/bin/Debug/net48/$(APP).exe) && cd "$$(dirname $$exe)" && \
	    $(STUBS)/suite-env.sh $(CURDIR)/run $(STUBS)/download-server.py $(CURDIR)/run $(CURDIR)/run/mono/$(APP) $(APP).exe

clean:
	rm -rf run $(STUBS)/bin */src/bin */src/obj */tests/bin */tests/obj
