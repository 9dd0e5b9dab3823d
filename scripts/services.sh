# Sourced by scripts/test.sh and scripts/start.sh: starts, on 127.0.0.1, the servers the programs and
# tests need, each once. Every block below belongs to one stand-in (README, "Stand-ins").
export MONO_IOMAP=all
