/* Stand-in for kernel32.dll's GlobalMemoryStatus (built as libkernel32.so, which
   DllImport("kernel32") finds under mono): fills the launcher's MEMORY_INFO from this machine's
   memory as sysinfo() and /proc/meminfo report it; the page file is taken as RAM plus swap. */
#include <stdint.h>
#include <stdio.h>
#include <sys/sysinfo.h>

struct memory_info { /* the launcher's MEMORY_INFO */
    uint32_t dwLength, dwMemoryLoad;
    uint64_t dwTotalPhys, dwAvailPhys, dwTotalPageFile, dwAvailPageFile, dwTotalVirtual, dwAvailVirtual;
};

void GlobalMemoryStatus(struct memory_info *m)
{
    struct sysinfo s;
    sysinfo(&s);
    uint64_t unit = s.mem_unit;
    m->dwLength = sizeof *m;
    m->dwTotalPhys = s.totalram * unit;
    /* Windows counts the file cache as available, as MemAvailable does. */
    unsigned long long kb = 0;
    char line[128];
    FILE *f = fopen("/proc/meminfo", "r");
    while (f && fgets(line, sizeof line, f) && sscanf(line, "MemAvailable: %llu kB", &kb) != 1)
        ;
    if (f)
        fclose(f);
    m->dwAvailPhys = kb ? kb * 1024 : (uint64_t)s.freeram * unit;
    m->dwMemoryLoad = (uint32_t)(100 - m->dwAvailPhys * 100 / m->dwTotalPhys);
    m->dwTotalPageFile = m->dwTotalPhys + s.totalswap * unit;
    m->dwAvailPageFile = m->dwAvailPhys + s.freeswap * unit;
    m->dwTotalVirtual = m->dwAvailVirtual = (uint64_t)1 << 47; /* a 64-bit process's user address space */
}
