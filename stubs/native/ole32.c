/* Stand-in of ole32's CoTaskMemFree for this machine, where there is no Windows: frees an item
 * identifier list that SHGetSpecialFolderLocation in libshell32.so handed out. */
#include <stdlib.h>

void CoTaskMemFree(void *memory)
{
    free(memory);
}
