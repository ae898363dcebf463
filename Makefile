# make test: builds every part and the stand-ins in stubs/, then runs each test project in its own
#            stand-in environment (run/test/<project>/).
# make run APP=<Name>: builds, prepares run/ and starts that program under Mono from its folder.
SHELL := /bin/bash
STUBS := $(CURDIR)/stubs
NATIVE := $(STUBS)/bin/libkernel32ini.so $(STUBS)/bin/suite-program
TESTS := $(wildcard */tests/*.Tests.*proj)

.PHONY: build test run clean
build: $(NATIVE)
	dotnet build Suite.slnx -v q -nologo -clp:NoSummary
	@grep -v '^#' $(STUBS)/suite-programs.txt | while IFS='|' read -r app name; do \
	    for dir in */src/bin/Debug/net48/$$app.exe */tests/bin/Debug/net48/$$app.exe; do \
	        [ -f "$$dir" ] && cp $(STUBS)/bin/suite-program "$$(dirname "$$dir")/$$name"; \
	    done; done; true

$(STUBS)/bin/libkernel32ini.so: $(STUBS)/kernel32ini.c
	@mkdir -p $(@D)
	gcc -shared -fPIC -O2 -Wall -o $@ $<

$(STUBS)/bin/suite-program: $(STUBS)/suite-program.c
	@mkdir -p $(@D)
	gcc -O2 -Wall -o $@ $<

test: build
	@status=0; for proj in $(TESTS); do \
	    name=$$(basename $${proj%.*}); \
	    rm -rf run/test/$$name; \
	    $(STUBS)/suite-env.sh run/test/$$name dotnet test $$proj --no-build -nologo -v q || status=1; \
	done; exit $$status

run: build
	@test -n "$(APP)" || { echo "usage: make run APP=<Name>"; exit 2; }
	@exe=$$(ls */src/bin/Debug/net48/$(APP).exe) && cd "$$(dirname $$exe)" && \
	    $(STUBS)/suite-env.sh $(CURDIR)/run mono $(APP).exe

clean:
	rm -rf run $(STUBS)/bin */src/bin */src/obj */tests/bin */tests/obj
