# Sourced by start.sh and test.sh in the program's working folder: puts the stand-ins built into
# stubs/bin on PATH, and copies the browser's into that folder under the exact names of the two
# link targets, since Mono runs a managed program of such a name only from the working folder.
stubs="$(cd "$(dirname "${BASH_SOURCE[0]}")" && pwd)/bin"
chmod +x "$stubs/explorer.exe"
cp "$stubs/browser.exe" "www.bluefield.example"
cp "$stubs/browser.exe" "Mailto:contact@bluefield.example?subject=FS Texture Replacement Utility ver 1.0.1"
export PATH="$stubs:$PATH"
