/* Stand-in of ole32's CoTaskMemFree for this machine, where there is no Windows: frees an item
 * identifier list that SHGetSpecialFolderLocation in libshell32.so handed out. */
#include <stddef.h>
#include <sys/mman.h>

#define ID_LIST_SIZE 4096

void CoTaskMemFree(int memory)
{
    if (memory != 0)
        munmap((void *)(size_t)(unsigned int)memory, ID_LIST_SIZE);
}
